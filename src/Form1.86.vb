' Scans ten cards laid out in columns B, I, N, G and O and, for each card whose registration label
' reads "Card Registered", looks for nine four-cell shapes in which every cell is Red or
' DodgerBlue. Cells are found by name: "rtbCard", then the card number, then a column letter and a
' digit. A matching shape is repainted DodgerBlue and the shared flagJackpot field is set to True.
' The method never sets the flag back to False, so clearing it is left to whatever reads it. The
' blocks run in a fixed order, and later blocks read colors that earlier ones wrote.
Partial Public Class Form1
    Inherits Form

    ''' <summary>
    ''' Each shape spans three adjacent columns. It takes the first column at digit r, the middle
    ''' column at r+1 and r+2, and the third column at r. The column triples are B-I-N, I-N-G and
    ''' N-G-O, and r runs from 1 to 3, giving nine checks. For example, r=2 with I-N-G tests I2, N3,
    ''' N4 and G2.
    ''' </summary>
    Private Sub MiniYJackpot()
        ' btn serves only to build control names. Labels lblRegisterCard1 through
        ' lblRegisterCard10 must all exist, and for registered cards every named cell must exist
        ' too. Find with True searches child controls recursively, and indexing (0) on an empty
        ' result throws.
        For btn As Integer = 1 To 10
            ' Unregistered cards are skipped entirely, so their cell colors are never read or
            ' changed.
            If Controls.Find("lblRegisterCard" & btn, True)(0).Text = "Card Registered" Then

                'Diagonal Colors

                If Not (Controls.Find("rtbCard" & btn & "B1", True)(0).BackColor = (Color.DodgerBlue) And Controls.Find("rtbCard" & btn & "I2", True)(0).BackColor = (Color.DodgerBlue) And Controls.Find("rtbCard" & btn & "I3", True)(0).BackColor = (Color.DodgerBlue) And Controls.Find("rtbCard" & btn & "N1", True)(0).BackColor = (Color.DodgerBlue)) Then


                    ' The enclosing guard skips a shape whose four cells are already all
                    ' DodgerBlue, so a shape found on an earlier call cannot raise flagJackpot
                    ' again. This test then requires each cell to be Red or DodgerBlue, and
                    ' DodgerBlue counts as marked, so a cell claimed by another shape is reused.
                    ' VB's And and Or do not short-circuit, so every Find in the condition runs
                    ' even after one cell fails.
                    If ((Controls.Find("rtbCard" & btn & "B1", True)(0).BackColor = (Color.Red) Or Controls.Find("rtbCard" & btn & "B1", True)(0).BackColor = (Color.DodgerBlue)) And (Controls.Find("rtbCard" & btn & "I2", True)(0).BackColor = (Color.Red) Or (Controls.Find("rtbCard" & btn & "I2", True)(0).BackColor = (Color.DodgerBlue))) And (Controls.Find("rtbCard" & btn & "I3", True)(0).BackColor = (Color.Red) Or Controls.Find("rtbCard" & btn & "I3", True)(0).BackColor = (Color.DodgerBlue)) And (Controls.Find("rtbCard" & btn & "N1", True)(0).BackColor = (Color.Red) Or Controls.Find("rtbCard" & btn & "N1", True)(0).BackColor = (Color.DodgerBlue))) Then

                        ' Painting uses the named Color.DodgerBlue, the same value the guards
                        ' compare against. As a result, the next call sees this shape as already
                        ' found.
                        Controls.Find("rtbCard" & btn & "B1", True)(0).BackColor = (Color.DodgerBlue)
                        Controls.Find("rtbCard" & btn & "I2", True)(0).BackColor = (Color.DodgerBlue)
                        Controls.Find("rtbCard" & btn & "I3", True)(0).BackColor = (Color.DodgerBlue)
                        Controls.Find("rtbCard" & btn & "N1", True)(0).BackColor = (Color.DodgerBlue)

                        ' Together, the two tests mean at least one cell was Red and has just
                        ' turned DodgerBlue. A card that only repeats a found shape leaves the
                        ' flag as it was.
                        flagJackpot = True

                    End If

                End If

                'Diagonal Colors 

                If Not (Controls.Find("rtbCard" & btn & "I1", True)(0).BackColor = (Color.DodgerBlue) And Controls.Find("rtbCard" & btn & "N2", True)(0).BackColor = (Color.DodgerBlue) And Controls.Find("rtbCard" & btn & "N3", True)(0).BackColor = (Color.DodgerBlue) And Controls.Find("rtbCard" & btn & "G1", True)(0).BackColor = (Color.DodgerBlue)) Then


                    ' This is the same test applied to the first shape moved one column right: I1,
                    ' N2, N3 and G1.
                    If ((Controls.Find("rtbCard" & btn & "I1", True)(0).BackColor = (Color.Red) Or Controls.Find("rtbCard" & btn & "I1", True)(0).BackColor = (Color.DodgerBlue)) And (Controls.Find("rtbCard" & btn & "N2", True)(0).BackColor = (Color.Red) Or (Controls.Find("rtbCard" & btn & "N2", True)(0).BackColor = (Color.DodgerBlue))) And (Controls.Find("rtbCard" & btn & "N3", True)(0).BackColor = (Color.Red) Or Controls.Find("rtbCard" & btn & "N3", True)(0).BackColor = (Color.DodgerBlue)) And (Controls.Find("rtbCard" & btn & "G1", True)(0).BackColor = (Color.Red) Or Controls.Find("rtbCard" & btn & "G1", True)(0).BackColor = (Color.DodgerBlue))) Then

                        Controls.Find("rtbCard" & btn & "I1", True)(0).BackColor = (Color.DodgerBlue)
                        Controls.Find("rtbCard" & btn & "N2", True)(0).BackColor = (Color.DodgerBlue)
                        Controls.Find("rtbCard" & btn & "N3", True)(0).BackColor = (Color.DodgerBlue)
                        ' Whenever N3 is painted, its ForeColor is also set to DodgerBlue, so the
                        ' text in that box takes the background color. All four shapes that
                        ' contain N3 do this, while shapes without N3 leave ForeColor alone.
                        Controls.Find("rtbCard" & btn & "N3", True)(0).ForeColor = (Color.DodgerBlue)
                        Controls.Find("rtbCard" & btn & "G1", True)(0).BackColor = (Color.DodgerBlue)

                        flagJackpot = True

                    End If

                End If

                'Diagonal Colors

                If Not (Controls.Find("rtbCard" & btn & "N1", True)(0).BackColor = (Color.DodgerBlue) And Controls.Find("rtbCard" & btn & "G2", True)(0).BackColor = (Color.DodgerBlue) And Controls.Find("rtbCard" & btn & "G3", True)(0).BackColor = (Color.DodgerBlue) And Controls.Find("rtbCard" & btn & "O1", True)(0).BackColor = (Color.DodgerBlue)) Then


                    ' This is the N-G-O triple at r=1. N1 also belongs to the first shape, so if
                    ' that block already turned N1 DodgerBlue, Red on G2, G3 and O1 is enough to
                    ' match here.
                    If ((Controls.Find("rtbCard" & btn & "N1", True)(0).BackColor = (Color.Red) Or Controls.Find("rtbCard" & btn & "N1", True)(0).BackColor = (Color.DodgerBlue)) And (Controls.Find("rtbCard" & btn & "G2", True)(0).BackColor = (Color.Red) Or (Controls.Find("rtbCard" & btn & "G2", True)(0).BackColor = (Color.DodgerBlue))) And (Controls.Find("rtbCard" & btn & "G3", True)(0).BackColor = (Color.Red) Or Controls.Find("rtbCard" & btn & "G3", True)(0).BackColor = (Color.DodgerBlue)) And (Controls.Find("rtbCard" & btn & "O1", True)(0).BackColor = (Color.Red) Or Controls.Find("rtbCard" & btn & "O1", True)(0).BackColor = (Color.DodgerBlue))) Then

                        Controls.Find("rtbCard" & btn & "N1", True)(0).BackColor = (Color.DodgerBlue)
                        Controls.Find("rtbCard" & btn & "G2", True)(0).BackColor = (Color.DodgerBlue)
                        Controls.Find("rtbCard" & btn & "G3", True)(0).BackColor = (Color.DodgerBlue)
                        Controls.Find("rtbCard" & btn & "O1", True)(0).BackColor = (Color.DodgerBlue)

                        flagJackpot = True

                    End If

                End If

                'Diagonal Colors

                If Not (Controls.Find("rtbCard" & btn & "B2", True)(0).BackColor = (Color.DodgerBlue) And Controls.Find("rtbCard" & btn & "I3", True)(0).BackColor = (Color.DodgerBlue) And Controls.Find("rtbCard" & btn & "I4", True)(0).BackColor = (Color.DodgerBlue) And Controls.Find("rtbCard" & btn & "N2", True)(0).BackColor = (Color.DodgerBlue)) Then


                    ' The row offset moves to r=2. The flag outcome does not depend on block
                    ' order. If a shape qualifies at the start of a call, its Red cell is either
                    ' still Red when its block runs, or it was painted by an earlier block that
                    ' already set the flag.
                    If ((Controls.Find("rtbCard" & btn & "B2", True)(0).BackColor = (Color.Red) Or Controls.Find("rtbCard" & btn & "B2", True)(0).BackColor = (Color.DodgerBlue)) And (Controls.Find("rtbCard" & btn & "I3", True)(0).BackColor = (Color.Red) Or (Controls.Find("rtbCard" & btn & "I3", True)(0).BackColor = (Color.DodgerBlue))) And (Controls.Find("rtbCard" & btn & "I4", True)(0).BackColor = (Color.Red) Or Controls.Find("rtbCard" & btn & "I4", True)(0).BackColor = (Color.DodgerBlue)) And (Controls.Find("rtbCard" & btn & "N2", True)(0).BackColor = (Color.Red) Or Controls.Find("rtbCard" & btn & "N2", True)(0).BackColor = (Color.DodgerBlue))) Then

                        Controls.Find("rtbCard" & btn & "B2", True)(0).BackColor = (Color.DodgerBlue)
                        Controls.Find("rtbCard" & btn & "I3", True)(0).BackColor = (Color.DodgerBlue)
                        Controls.Find("rtbCard" & btn & "I4", True)(0).BackColor = (Color.DodgerBlue)
                        Controls.Find("rtbCard" & btn & "N2", True)(0).BackColor = (Color.DodgerBlue)

                        flagJackpot = True

                    End If

                End If

                'Diagonal Colors

                If Not (Controls.Find("rtbCard" & btn & "I2", True)(0).BackColor = (Color.DodgerBlue) And Controls.Find("rtbCard" & btn & "N3", True)(0).BackColor = (Color.DodgerBlue) And Controls.Find("rtbCard" & btn & "N4", True)(0).BackColor = (Color.DodgerBlue) And Controls.Find("rtbCard" & btn & "G2", True)(0).BackColor = (Color.DodgerBlue)) Then


                    ' Worked case: an earlier call turned I2 DodgerBlue through B1, I2, I3, N1,
                    ' and now N3, N4 and G2 are Red. The guard passes because not all four cells
                    ' are blue, and the inner test passes. Only those three cells change color,
                    ' and flagJackpot becomes True.
                    If ((Controls.Find("rtbCard" & btn & "I2", True)(0).BackColor = (Color.Red) Or Controls.Find("rtbCard" & btn & "I2", True)(0).BackColor = (Color.DodgerBlue)) And (Controls.Find("rtbCard" & btn & "N3", True)(0).BackColor = (Color.Red) Or (Controls.Find("rtbCard" & btn & "N3", True)(0).BackColor = (Color.DodgerBlue))) And (Controls.Find("rtbCard" & btn & "N4", True)(0).BackColor = (Color.Red) Or Controls.Find("rtbCard" & btn & "N4", True)(0).BackColor = (Color.DodgerBlue)) And (Controls.Find("rtbCard" & btn & "G2", True)(0).BackColor = (Color.Red) Or Controls.Find("rtbCard" & btn & "G2", True)(0).BackColor = (Color.DodgerBlue))) Then

                        Controls.Find("rtbCard" & btn & "I2", True)(0).BackColor = (Color.DodgerBlue)
                        Controls.Find("rtbCard" & btn & "N3", True)(0).BackColor = (Color.DodgerBlue)
                        Controls.Find("rtbCard" & btn & "N3", True)(0).ForeColor = (Color.DodgerBlue)
                        Controls.Find("rtbCard" & btn & "N4", True)(0).BackColor = (Color.DodgerBlue)
                        Controls.Find("rtbCard" & btn & "G2", True)(0).BackColor = (Color.DodgerBlue)

                        flagJackpot = True

                    End If

                End If
                'Diagonal Colors

                If Not (Controls.Find("rtbCard" & btn & "N2", True)(0).BackColor = (Color.DodgerBlue) And Controls.Find("rtbCard" & btn & "G3", True)(0).BackColor = (Color.DodgerBlue) And Controls.Find("rtbCard" & btn & "G4", True)(0).BackColor = (Color.DodgerBlue) And Controls.Find("rtbCard" & btn & "O2", True)(0).BackColor = (Color.DodgerBlue)) Then


                    ' This is N2, G3, G4 and O2, the N-G-O triple at r=2. O1, O2 and O3 are the
                    ' only O cells any shape reads.
                    If ((Controls.Find("rtbCard" & btn & "N2", True)(0).BackColor = (Color.Red) Or Controls.Find("rtbCard" & btn & "N2", True)(0).BackColor = (Color.DodgerBlue)) And (Controls.Find("rtbCard" & btn & "G3", True)(0).BackColor = (Color.Red) Or (Controls.Find("rtbCard" & btn & "G3", True)(0).BackColor = (Color.DodgerBlue))) And (Controls.Find("rtbCard" & btn & "G4", True)(0).BackColor = (Color.Red) Or Controls.Find("rtbCard" & btn & "G4", True)(0).BackColor = (Color.DodgerBlue)) And (Controls.Find("rtbCard" & btn & "O2", True)(0).BackColor = (Color.Red) Or Controls.Find("rtbCard" & btn & "O2", True)(0).BackColor = (Color.DodgerBlue))) Then

                        Controls.Find("rtbCard" & btn & "N2", True)(0).BackColor = (Color.DodgerBlue)
                        Controls.Find("rtbCard" & btn & "G3", True)(0).BackColor = (Color.DodgerBlue)
                        Controls.Find("rtbCard" & btn & "G4", True)(0).BackColor = (Color.DodgerBlue)
                        Controls.Find("rtbCard" & btn & "O2", True)(0).BackColor = (Color.DodgerBlue)

                        flagJackpot = True

                    End If

                End If

                'Diagonal Colors

                If Not (Controls.Find("rtbCard" & btn & "B3", True)(0).BackColor = (Color.DodgerBlue) And Controls.Find("rtbCard" & btn & "I4", True)(0).BackColor = (Color.DodgerBlue) And Controls.Find("rtbCard" & btn & "I5", True)(0).BackColor = (Color.DodgerBlue) And Controls.Find("rtbCard" & btn & "N3", True)(0).BackColor = (Color.DodgerBlue)) Then


                    ' At r=3 the middle column reaches digit 5. I5, N5 and G5 are the deepest
                    ' cells any shape uses, so each registered card needs them named exactly this
                    ' way.
                    If ((Controls.Find("rtbCard" & btn & "B3", True)(0).BackColor = (Color.Red) Or Controls.Find("rtbCard" & btn & "B3", True)(0).BackColor = (Color.DodgerBlue)) And (Controls.Find("rtbCard" & btn & "I4", True)(0).BackColor = (Color.Red) Or (Controls.Find("rtbCard" & btn & "I4", True)(0).BackColor = (Color.DodgerBlue))) And (Controls.Find("rtbCard" & btn & "I5", True)(0).BackColor = (Color.Red) Or Controls.Find("rtbCard" & btn & "I5", True)(0).BackColor = (Color.DodgerBlue)) And (Controls.Find("rtbCard" & btn & "N3", True)(0).BackColor = (Color.Red) Or Controls.Find("rtbCard" & btn & "N3", True)(0).BackColor = (Color.DodgerBlue))) Then

                        Controls.Find("rtbCard" & btn & "B3", True)(0).BackColor = (Color.DodgerBlue)
                        Controls.Find("rtbCard" & btn & "I4", True)(0).BackColor = (Color.DodgerBlue)
                        Controls.Find("rtbCard" & btn & "I5", True)(0).BackColor = (Color.DodgerBlue)
                        Controls.Find("rtbCard" & btn & "N3", True)(0).BackColor = (Color.DodgerBlue)
                        Controls.Find("rtbCard" & btn & "N3", True)(0).ForeColor = (Color.DodgerBlue)

                        flagJackpot = True

                    End If

                End If
                'Diagonal Colors

                If Not (Controls.Find("rtbCard" & btn & "I3", True)(0).BackColor = (Color.DodgerBlue) And Controls.Find("rtbCard" & btn & "N4", True)(0).BackColor = (Color.DodgerBlue) And Controls.Find("rtbCard" & btn & "N5", True)(0).BackColor = (Color.DodgerBlue) And Controls.Find("rtbCard" & btn & "G3", True)(0).BackColor = (Color.DodgerBlue)) Then


                    ' This is I3, N4, N5 and G3. It is the one r=3 shape that leaves N3 untouched,
                    ' because N3 is not among its cells.
                    If ((Controls.Find("rtbCard" & btn & "I3", True)(0).BackColor = (Color.Red) Or Controls.Find("rtbCard" & btn & "I3", True)(0).BackColor = (Color.DodgerBlue)) And (Controls.Find("rtbCard" & btn & "N4", True)(0).BackColor = (Color.Red) Or (Controls.Find("rtbCard" & btn & "N4", True)(0).BackColor = (Color.DodgerBlue))) And (Controls.Find("rtbCard" & btn & "N5", True)(0).BackColor = (Color.Red) Or Controls.Find("rtbCard" & btn & "N5", True)(0).BackColor = (Color.DodgerBlue)) And (Controls.Find("rtbCard" & btn & "G3", True)(0).BackColor = (Color.Red) Or Controls.Find("rtbCard" & btn & "G3", True)(0).BackColor = (Color.DodgerBlue))) Then

                        Controls.Find("rtbCard" & btn & "I3", True)(0).BackColor = (Color.DodgerBlue)
                        Controls.Find("rtbCard" & btn & "N4", True)(0).BackColor = (Color.DodgerBlue)
                        Controls.Find("rtbCard" & btn & "N5", True)(0).BackColor = (Color.DodgerBlue)
                        Controls.Find("rtbCard" & btn & "G3", True)(0).BackColor = (Color.DodgerBlue)

                        flagJackpot = True

                    End If

                End If


                'Diagonal Colors

                If Not (Controls.Find("rtbCard" & btn & "N3", True)(0).BackColor = (Color.DodgerBlue) And Controls.Find("rtbCard" & btn & "G4", True)(0).BackColor = (Color.DodgerBlue) And Controls.Find("rtbCard" & btn & "G5", True)(0).BackColor = (Color.DodgerBlue) And Controls.Find("rtbCard" & btn & "O3", True)(0).BackColor = (Color.DodgerBlue)) Then


                    ' This is the last check for the card: N3, G4, G5, O3. All nine blocks run in
                    ' the same loop pass, so one card can match several shapes in a single call.
                    ' flagJackpot records only that some shape matched, not which card matched or
                    ' how many shapes.
                    If ((Controls.Find("rtbCard" & btn & "N3", True)(0).BackColor = (Color.Red) Or Controls.Find("rtbCard" & btn & "N3", True)(0).BackColor = (Color.DodgerBlue)) And (Controls.Find("rtbCard" & btn & "G4", True)(0).BackColor = (Color.Red) Or (Controls.Find("rtbCard" & btn & "G4", True)(0).BackColor = (Color.DodgerBlue))) And (Controls.Find("rtbCard" & btn & "G5", True)(0).BackColor = (Color.Red) Or Controls.Find("rtbCard" & btn & "G5", True)(0).BackColor = (Color.DodgerBlue)) And (Controls.Find("rtbCard" & btn & "O3", True)(0).BackColor = (Color.Red) Or Controls.Find("rtbCard" & btn & "O3", True)(0).BackColor = (Color.DodgerBlue))) Then

                        Controls.Find("rtbCard" & btn & "N3", True)(0).BackColor = (Color.DodgerBlue)
                        Controls.Find("rtbCard" & btn & "N3", True)(0).ForeColor = (Color.DodgerBlue)
                        Controls.Find("rtbCard" & btn & "G4", True)(0).BackColor = (Color.DodgerBlue)
                        Controls.Find("rtbCard" & btn & "G5", True)(0).BackColor = (Color.DodgerBlue)
                        Controls.Find("rtbCard" & btn & "O3", True)(0).BackColor = (Color.DodgerBlue)

                        flagJackpot = True

                    End If

                End If

            End If
        Next

    End Sub
End Class
