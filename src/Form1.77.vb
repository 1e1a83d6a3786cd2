' Checks up to ten grids of cells, found on the form by name, for a five-cell L shape and recolors
' any shape that has just been completed. A grid is looked at only when its matching
' lblRegisterCard label reads "Card Registered". Each cell's state is its BackColor: Red and
' DodgerBlue cells both count toward a shape, and completing a shape turns all of its cells
' DodgerBlue and sets the form's flagBingo field. The colors are the only state, so each call
' depends on what earlier calls and other code have painted. Shapes painted earlier in the same
' pass also feed the later checks.
Partial Public Class Form1
    Inherits Form

    Private Sub MiniL()
        ' i selects the grid and is spliced into every control name. For i = 3 the label is
        ' lblRegisterCard3 and the top-left cell is rtbCard3B1.
        For i = 1 To 10
            ' The second argument True searches nested containers too, so the controls may sit
            ' inside panels. The text must match exactly, including case, or the whole grid is
            ' skipped.
            If Controls.Find("lblRegisterCard" & i, True)(0).Text = "Card Registered" Then
                ' Each block tests the same five cells twice. If all five are already DodgerBlue,
                ' the empty Then branch does nothing, so a shape claimed on an earlier call does
                ' not raise the flag again. Otherwise the ElseIf needs every cell to be Red or
                ' DodgerBlue, and since not all are DodgerBlue, at least one must be Red. Example:
                ' B1 Red, B2 Red, B3 DodgerBlue, I3 Red, N3 Red passes and is painted. If I3 had
                ' any other color, the block would fail. And and Or do not short-circuit, so every
                ' lookup in the condition runs even after the result is settled.
                If Controls.Find("rtbCard" & i & "B1", True)(0).BackColor = Color.DodgerBlue And
                    Controls.Find("rtbCard" & i & "B2", True)(0).BackColor = Color.DodgerBlue And
                    Controls.Find("rtbCard" & i & "B3", True)(0).BackColor = Color.DodgerBlue And
                    Controls.Find("rtbCard" & i & "I3", True)(0).BackColor = Color.DodgerBlue And
                    Controls.Find("rtbCard" & i & "N3", True)(0).BackColor = Color.DodgerBlue Then
                ElseIf (Controls.Find("rtbCard" & i & "B1", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & i & "B1", True)(0).BackColor = Color.DodgerBlue) And
                        (Controls.Find("rtbCard" & i & "B2", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & i & "B2", True)(0).BackColor = Color.DodgerBlue) And
                        (Controls.Find("rtbCard" & i & "B3", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & i & "B3", True)(0).BackColor = Color.DodgerBlue) And
                        (Controls.Find("rtbCard" & i & "I3", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & i & "I3", True)(0).BackColor = Color.DodgerBlue) And
                        (Controls.Find("rtbCard" & i & "N3", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & i & "N3", True)(0).BackColor = Color.DodgerBlue) Then
                    ' All five cells are repainted, including those already DodgerBlue, so the
                    ' next call sees the whole shape blue and takes the empty branch.
                    Controls.Find("rtbCard" & i & "B1", True)(0).BackColor = Color.DodgerBlue
                    Controls.Find("rtbCard" & i & "B2", True)(0).BackColor = Color.DodgerBlue
                    Controls.Find("rtbCard" & i & "B3", True)(0).BackColor = Color.DodgerBlue
                    Controls.Find("rtbCard" & i & "I3", True)(0).BackColor = Color.DodgerBlue
                    Controls.Find("rtbCard" & i & "N3", True)(0).BackColor = Color.DodgerBlue
                    ' N3 is the middle cell of the grid and belongs to five of the nine shapes.
                    ' Each of those five branches sets its ForeColor equal to its BackColor, so
                    ' its text takes the background color. Shapes without N3 leave every ForeColor
                    ' alone.
                    Controls.Find("rtbCard" & i & "N3", True)(0).ForeColor = Color.DodgerBlue
                    ' Set once for each newly completed shape. Several shapes on several grids in
                    ' one pass all just leave it True, with no count of how many there were.
                    flagBingo = True
                End If

                If Controls.Find("rtbCard" & i & "I1", True)(0).BackColor = Color.DodgerBlue And
                    Controls.Find("rtbCard" & i & "I2", True)(0).BackColor = Color.DodgerBlue And
                    Controls.Find("rtbCard" & i & "I3", True)(0).BackColor = Color.DodgerBlue And
                    Controls.Find("rtbCard" & i & "N3", True)(0).BackColor = Color.DodgerBlue And
                    Controls.Find("rtbCard" & i & "G3", True)(0).BackColor = Color.DodgerBlue Then
                ElseIf (Controls.Find("rtbCard" & i & "I1", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & i & "I1", True)(0).BackColor = Color.DodgerBlue) And
                        (Controls.Find("rtbCard" & i & "I2", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & i & "I2", True)(0).BackColor = Color.DodgerBlue) And
                        (Controls.Find("rtbCard" & i & "I3", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & i & "I3", True)(0).BackColor = Color.DodgerBlue) And
                        (Controls.Find("rtbCard" & i & "N3", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & i & "N3", True)(0).BackColor = Color.DodgerBlue) And
                        (Controls.Find("rtbCard" & i & "G3", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & i & "G3", True)(0).BackColor = Color.DodgerBlue) Then
                    ' I3 and N3 may already be DodgerBlue from the first block; they are simply
                    ' painted again.
                    Controls.Find("rtbCard" & i & "I1", True)(0).BackColor = Color.DodgerBlue
                    Controls.Find("rtbCard" & i & "I2", True)(0).BackColor = Color.DodgerBlue
                    Controls.Find("rtbCard" & i & "I3", True)(0).BackColor = Color.DodgerBlue
                    Controls.Find("rtbCard" & i & "N3", True)(0).BackColor = Color.DodgerBlue
                    Controls.Find("rtbCard" & i & "N3", True)(0).ForeColor = Color.DodgerBlue
                    Controls.Find("rtbCard" & i & "G3", True)(0).BackColor = Color.DodgerBlue
                    flagBingo = True
                End If

                ' Column N rows 1 to 3, then G3 and O3 reach the last letter, which is why no
                ' window starts to the right of N.
                If Controls.Find("rtbCard" & i & "N1", True)(0).BackColor = Color.DodgerBlue And
                    Controls.Find("rtbCard" & i & "N2", True)(0).BackColor = Color.DodgerBlue And
                    Controls.Find("rtbCard" & i & "N3", True)(0).BackColor = Color.DodgerBlue And
                    Controls.Find("rtbCard" & i & "G3", True)(0).BackColor = Color.DodgerBlue And
                    Controls.Find("rtbCard" & i & "O3", True)(0).BackColor = Color.DodgerBlue Then
                ElseIf (Controls.Find("rtbCard" & i & "N1", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & i & "N1", True)(0).BackColor = Color.DodgerBlue) And
                        (Controls.Find("rtbCard" & i & "N2", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & i & "N2", True)(0).BackColor = Color.DodgerBlue) And
                        (Controls.Find("rtbCard" & i & "N3", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & i & "N3", True)(0).BackColor = Color.DodgerBlue) And
                        (Controls.Find("rtbCard" & i & "G3", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & i & "G3", True)(0).BackColor = Color.DodgerBlue) And
                        (Controls.Find("rtbCard" & i & "O3", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & i & "O3", True)(0).BackColor = Color.DodgerBlue) Then
                    ' This branch changes N3's ForeColor as well, because N3 closes the vertical
                    ' part of this shape.
                    Controls.Find("rtbCard" & i & "N1", True)(0).BackColor = Color.DodgerBlue
                    Controls.Find("rtbCard" & i & "N2", True)(0).BackColor = Color.DodgerBlue
                    Controls.Find("rtbCard" & i & "N3", True)(0).BackColor = Color.DodgerBlue
                    Controls.Find("rtbCard" & i & "N3", True)(0).ForeColor = Color.DodgerBlue
                    Controls.Find("rtbCard" & i & "G3", True)(0).BackColor = Color.DodgerBlue
                    Controls.Find("rtbCard" & i & "O3", True)(0).BackColor = Color.DodgerBlue
                    flagBingo = True
                End If


                ' The windows drop one row: column B rows 2 to 4, with the horizontal part now on
                ' row 4 (I4, N4). None of these cells is N3, so only BackColor changes.
                If Controls.Find("rtbCard" & i & "B2", True)(0).BackColor = Color.DodgerBlue And
                    Controls.Find("rtbCard" & i & "B3", True)(0).BackColor = Color.DodgerBlue And
                    Controls.Find("rtbCard" & i & "B4", True)(0).BackColor = Color.DodgerBlue And
                    Controls.Find("rtbCard" & i & "I4", True)(0).BackColor = Color.DodgerBlue And
                    Controls.Find("rtbCard" & i & "N4", True)(0).BackColor = Color.DodgerBlue Then
                ElseIf (Controls.Find("rtbCard" & i & "B2", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & i & "B2", True)(0).BackColor = Color.DodgerBlue) And
                        (Controls.Find("rtbCard" & i & "B3", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & i & "B3", True)(0).BackColor = Color.DodgerBlue) And
                        (Controls.Find("rtbCard" & i & "B4", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & i & "B4", True)(0).BackColor = Color.DodgerBlue) And
                        (Controls.Find("rtbCard" & i & "I4", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & i & "I4", True)(0).BackColor = Color.DodgerBlue) And
                        (Controls.Find("rtbCard" & i & "N4", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & i & "N4", True)(0).BackColor = Color.DodgerBlue) Then
                    ' B2, B3 and B4 overlap the first shape's column, so a grid can complete both
                    ' shapes. Each still needs its own Red cell to raise the flag.
                    Controls.Find("rtbCard" & i & "B2", True)(0).BackColor = Color.DodgerBlue
                    Controls.Find("rtbCard" & i & "B3", True)(0).BackColor = Color.DodgerBlue
                    Controls.Find("rtbCard" & i & "B4", True)(0).BackColor = Color.DodgerBlue
                    Controls.Find("rtbCard" & i & "I4", True)(0).BackColor = Color.DodgerBlue
                    Controls.Find("rtbCard" & i & "N4", True)(0).BackColor = Color.DodgerBlue
                    flagBingo = True
                End If


                If Controls.Find("rtbCard" & i & "I2", True)(0).BackColor = Color.DodgerBlue And
                    Controls.Find("rtbCard" & i & "I3", True)(0).BackColor = Color.DodgerBlue And
                    Controls.Find("rtbCard" & i & "I4", True)(0).BackColor = Color.DodgerBlue And
                    Controls.Find("rtbCard" & i & "N4", True)(0).BackColor = Color.DodgerBlue And
                    Controls.Find("rtbCard" & i & "G4", True)(0).BackColor = Color.DodgerBlue Then
                ElseIf (Controls.Find("rtbCard" & i & "I2", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & i & "I2", True)(0).BackColor = Color.DodgerBlue) And
                        (Controls.Find("rtbCard" & i & "I3", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & i & "I3", True)(0).BackColor = Color.DodgerBlue) And
                        (Controls.Find("rtbCard" & i & "I4", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & i & "I4", True)(0).BackColor = Color.DodgerBlue) And
                        (Controls.Find("rtbCard" & i & "N4", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & i & "N4", True)(0).BackColor = Color.DodgerBlue) And
                        (Controls.Find("rtbCard" & i & "G4", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & i & "G4", True)(0).BackColor = Color.DodgerBlue) Then
                    Controls.Find("rtbCard" & i & "I2", True)(0).BackColor = Color.DodgerBlue
                    Controls.Find("rtbCard" & i & "I3", True)(0).BackColor = Color.DodgerBlue
                    Controls.Find("rtbCard" & i & "I4", True)(0).BackColor = Color.DodgerBlue
                    Controls.Find("rtbCard" & i & "N4", True)(0).BackColor = Color.DodgerBlue
                    Controls.Find("rtbCard" & i & "G4", True)(0).BackColor = Color.DodgerBlue
                    flagBingo = True
                End If

                ' Column N rows 2 to 4 plus G4 and O4. N3 is the middle of the vertical part here,
                ' which is why the branch also changes its ForeColor.
                If Controls.Find("rtbCard" & i & "N2", True)(0).BackColor = Color.DodgerBlue And
                    Controls.Find("rtbCard" & i & "N3", True)(0).BackColor = Color.DodgerBlue And
                    Controls.Find("rtbCard" & i & "N4", True)(0).BackColor = Color.DodgerBlue And
                    Controls.Find("rtbCard" & i & "G4", True)(0).BackColor = Color.DodgerBlue And
                    Controls.Find("rtbCard" & i & "O4", True)(0).BackColor = Color.DodgerBlue Then
                ElseIf (Controls.Find("rtbCard" & i & "N2", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & i & "N2", True)(0).BackColor = Color.DodgerBlue) And
                        (Controls.Find("rtbCard" & i & "N3", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & i & "N3", True)(0).BackColor = Color.DodgerBlue) And
                        (Controls.Find("rtbCard" & i & "N4", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & i & "N4", True)(0).BackColor = Color.DodgerBlue) And
                        (Controls.Find("rtbCard" & i & "G4", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & i & "G4", True)(0).BackColor = Color.DodgerBlue) And
                        (Controls.Find("rtbCard" & i & "O4", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & i & "O4", True)(0).BackColor = Color.DodgerBlue) Then
                    Controls.Find("rtbCard" & i & "N2", True)(0).BackColor = Color.DodgerBlue
                    Controls.Find("rtbCard" & i & "N3", True)(0).BackColor = Color.DodgerBlue
                    ' Same ForeColor change as in the other N3 shapes. It runs only when this
                    ' shape is newly completed.
                    Controls.Find("rtbCard" & i & "N3", True)(0).ForeColor = Color.DodgerBlue
                    Controls.Find("rtbCard" & i & "N4", True)(0).BackColor = Color.DodgerBlue
                    Controls.Find("rtbCard" & i & "G4", True)(0).BackColor = Color.DodgerBlue
                    Controls.Find("rtbCard" & i & "O4", True)(0).BackColor = Color.DodgerBlue
                    flagBingo = True
                End If

                ' The last row of windows sits against the bottom edge: column B rows 3 to 5, then
                ' I5 and N5. Row 5 is the last row, so no corner starts below row 3.
                If Controls.Find("rtbCard" & i & "B3", True)(0).BackColor = Color.DodgerBlue And
                    Controls.Find("rtbCard" & i & "B4", True)(0).BackColor = Color.DodgerBlue And
                    Controls.Find("rtbCard" & i & "B5", True)(0).BackColor = Color.DodgerBlue And
                    Controls.Find("rtbCard" & i & "I5", True)(0).BackColor = Color.DodgerBlue And
                    Controls.Find("rtbCard" & i & "N5", True)(0).BackColor = Color.DodgerBlue Then
                ElseIf (Controls.Find("rtbCard" & i & "B3", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & i & "B3", True)(0).BackColor = Color.DodgerBlue) And
                            (Controls.Find("rtbCard" & i & "B4", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & i & "B4", True)(0).BackColor = Color.DodgerBlue) And
                            (Controls.Find("rtbCard" & i & "B5", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & i & "B5", True)(0).BackColor = Color.DodgerBlue) And
                            (Controls.Find("rtbCard" & i & "I5", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & i & "I5", True)(0).BackColor = Color.DodgerBlue) And
                            (Controls.Find("rtbCard" & i & "N5", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & i & "N5", True)(0).BackColor = Color.DodgerBlue) Then
                    Controls.Find("rtbCard" & i & "B3", True)(0).BackColor = Color.DodgerBlue
                    Controls.Find("rtbCard" & i & "B4", True)(0).BackColor = Color.DodgerBlue
                    Controls.Find("rtbCard" & i & "B5", True)(0).BackColor = Color.DodgerBlue
                    Controls.Find("rtbCard" & i & "I5", True)(0).BackColor = Color.DodgerBlue
                    Controls.Find("rtbCard" & i & "N5", True)(0).BackColor = Color.DodgerBlue
                    flagBingo = True
                End If

                If Controls.Find("rtbCard" & i & "I3", True)(0).BackColor = Color.DodgerBlue And
                    Controls.Find("rtbCard" & i & "I4", True)(0).BackColor = Color.DodgerBlue And
                    Controls.Find("rtbCard" & i & "I5", True)(0).BackColor = Color.DodgerBlue And
                    Controls.Find("rtbCard" & i & "N5", True)(0).BackColor = Color.DodgerBlue And
                    Controls.Find("rtbCard" & i & "G5", True)(0).BackColor = Color.DodgerBlue Then
                ElseIf (Controls.Find("rtbCard" & i & "I3", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & i & "I3", True)(0).BackColor = Color.DodgerBlue) And
                            (Controls.Find("rtbCard" & i & "I4", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & i & "I4", True)(0).BackColor = Color.DodgerBlue) And
                            (Controls.Find("rtbCard" & i & "I5", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & i & "I5", True)(0).BackColor = Color.DodgerBlue) And
                            (Controls.Find("rtbCard" & i & "N5", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & i & "N5", True)(0).BackColor = Color.DodgerBlue) And
                            (Controls.Find("rtbCard" & i & "G5", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & i & "G5", True)(0).BackColor = Color.DodgerBlue) Then
                    Controls.Find("rtbCard" & i & "I3", True)(0).BackColor = Color.DodgerBlue
                    Controls.Find("rtbCard" & i & "I4", True)(0).BackColor = Color.DodgerBlue
                    Controls.Find("rtbCard" & i & "I5", True)(0).BackColor = Color.DodgerBlue
                    Controls.Find("rtbCard" & i & "N5", True)(0).BackColor = Color.DodgerBlue
                    Controls.Find("rtbCard" & i & "G5", True)(0).BackColor = Color.DodgerBlue
                    flagBingo = True
                End If

                ' The final, bottom-right window: column N rows 3 to 5 with G5 and O5. It begins
                ' at N3, so its branch also changes that cell's ForeColor.
                If Controls.Find("rtbCard" & i & "N3", True)(0).BackColor = Color.DodgerBlue And
                    Controls.Find("rtbCard" & i & "N4", True)(0).BackColor = Color.DodgerBlue And
                    Controls.Find("rtbCard" & i & "N5", True)(0).BackColor = Color.DodgerBlue And
                    Controls.Find("rtbCard" & i & "G5", True)(0).BackColor = Color.DodgerBlue And
                    Controls.Find("rtbCard" & i & "O5", True)(0).BackColor = Color.DodgerBlue Then
                ElseIf (Controls.Find("rtbCard" & i & "N3", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & i & "N3", True)(0).BackColor = Color.DodgerBlue) And
                            (Controls.Find("rtbCard" & i & "N4", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & i & "N4", True)(0).BackColor = Color.DodgerBlue) And
                            (Controls.Find("rtbCard" & i & "N5", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & i & "N5", True)(0).BackColor = Color.DodgerBlue) And
                            (Controls.Find("rtbCard" & i & "G5", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & i & "G5", True)(0).BackColor = Color.DodgerBlue) And
                            (Controls.Find("rtbCard" & i & "O5", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & i & "O5", True)(0).BackColor = Color.DodgerBlue) Then
                    Controls.Find("rtbCard" & i & "N3", True)(0).BackColor = Color.DodgerBlue
                    ' This is the last of the five N3 shapes. After it, the next iteration moves
                    ' on to grid i + 1 with the same nine checks.
                    Controls.Find("rtbCard" & i & "N3", True)(0).ForeColor = Color.DodgerBlue
                    Controls.Find("rtbCard" & i & "N4", True)(0).BackColor = Color.DodgerBlue
                    Controls.Find("rtbCard" & i & "N5", True)(0).BackColor = Color.DodgerBlue
                    Controls.Find("rtbCard" & i & "G5", True)(0).BackColor = Color.DodgerBlue
                    Controls.Find("rtbCard" & i & "O5", True)(0).BackColor = Color.DodgerBlue
                    flagBingo = True
                End If

            End If
        Next
    End Sub
End Class
