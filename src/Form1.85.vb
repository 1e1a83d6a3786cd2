' Scans up to ten cards of named controls for one four-cell pattern in each of nine positions, and
' claims any placement that has just been completed. Each cell is looked up by name with
' Controls.Find at every test. Its state lives only in its BackColor: Red or DodgerBlue counts as
' marked, and all four cells DodgerBlue means the placement was already claimed. A claim turns the
' four cells DodgerBlue and sets the flagBingo field. This method only ever sets that field to
' True, so other code has to read and clear it. Because the colors carry state between calls,
' cells must be marked before a call for that call to see them.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Reading each cell name's letter as a column from B to O and its digit as a row from 1 to 5,
    ''' the pattern covers the two top corners, the center and the bottom middle of a 3 by 3 block.
    ''' For example, the first placement is B1, N1, I2 and I3. The nine placements slide that block
    ''' across column offsets 0, 1 and 2 and row offsets 0, 1 and 2, so every cell name used stays
    ''' within B to O and 1 to 5.
    ''' </summary>
    Private Sub MiniY()

        ' Each card index builds its own control names, such as lblRegisterCard3 and rtbCard3B1,
        ' and the ten cards are handled independently of one another.
        For i = 1 To 10
            ' Passing True makes Find search nested containers as well, and (0) takes the first
            ' match. Any name that no control carries throws an IndexOutOfRangeException instead
            ' of being skipped. A card whose label text is anything other than exactly this string
            ' is left untouched.
            If Controls.Find("lblRegisterCard" + i.ToString, True)(0).Text = "Card Registered" Then
                ' The empty branch means a placement whose four cells are already all DodgerBlue
                ' is ignored, so a claimed placement never sets the flag again. VB's And and Or do
                ' not short-circuit, so every Find in both conditions runs even after one operand
                ' has already decided the result.
                If Controls.Find("rtbCard" + i.ToString + "B1", True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" + i.ToString + "I2", True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" + i.ToString + "I3", True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" + i.ToString + "N1", True)(0).BackColor = Color.DodgerBlue Then

                ElseIf (Controls.Find("rtbCard" + i.ToString + "B1", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" + i.ToString + "B1", True)(0).BackColor = Color.DodgerBlue) And (Controls.Find("rtbCard" + i.ToString + "I2", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" + i.ToString + "I2", True)(0).BackColor = Color.DodgerBlue) And (Controls.Find("rtbCard" + i.ToString + "I3", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" + i.ToString + "I3", True)(0).BackColor = Color.DodgerBlue) And (Controls.Find("rtbCard" + i.ToString + "N1", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" + i.ToString + "N1", True)(0).BackColor = Color.DodgerBlue) Then
                    ' The ElseIf is reached only when each of the four cells is Red or DodgerBlue
                    ' and at least one is not DodgerBlue. For example, with B1 Red, I2 Red, I3
                    ' DodgerBlue and N1 Red, the first test fails and this one passes. All four
                    ' cells then turn DodgerBlue, and on the next call the empty branch catches
                    ' them instead.
                    Controls.Find("rtbCard" + i.ToString + "B1", True)(0).BackColor = Color.DodgerBlue
                    Controls.Find("rtbCard" + i.ToString + "I2", True)(0).BackColor = Color.DodgerBlue
                    Controls.Find("rtbCard" + i.ToString + "I3", True)(0).BackColor = Color.DodgerBlue
                    Controls.Find("rtbCard" + i.ToString + "N1", True)(0).BackColor = Color.DodgerBlue
                    ' The flag is set once for each newly claimed placement, but it carries no
                    ' card number or position, so callers only learn that at least one claim
                    ' happened.
                    flagBingo = True
                End If
                ' This is the same shape shifted one column right, using I1, G1, N2 and N3.
                If Controls.Find("rtbCard" + i.ToString + "I1", True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" + i.ToString + "N2", True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" + i.ToString + "N3", True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" + i.ToString + "G1", True)(0).BackColor = Color.DodgerBlue Then

                ElseIf (Controls.Find("rtbCard" + i.ToString + "I1", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" + i.ToString + "I1", True)(0).BackColor = Color.DodgerBlue) And (Controls.Find("rtbCard" + i.ToString + "N2", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" + i.ToString + "N2", True)(0).BackColor = Color.DodgerBlue) And (Controls.Find("rtbCard" + i.ToString + "N3", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" + i.ToString + "N3", True)(0).BackColor = Color.DodgerBlue) And (Controls.Find("rtbCard" + i.ToString + "G1", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" + i.ToString + "G1", True)(0).BackColor = Color.DodgerBlue) Then
                    Controls.Find("rtbCard" + i.ToString + "I1", True)(0).BackColor = Color.DodgerBlue
                    Controls.Find("rtbCard" + i.ToString + "N2", True)(0).BackColor = Color.DodgerBlue
                    Controls.Find("rtbCard" + i.ToString + "N3", True)(0).BackColor = Color.DodgerBlue
                    ' Setting N3's ForeColor to match its BackColor draws its text in the
                    ' background color. Every placement that includes N3 does this, at the four
                    ' places that recolor it.
                    Controls.Find("rtbCard" + i.ToString + "N3", True)(0).ForeColor = Color.DodgerBlue
                    Controls.Find("rtbCard" + i.ToString + "G1", True)(0).BackColor = Color.DodgerBlue
                    flagBingo = True
                End If
                ' Here the shape is shifted two columns right, to N1, O1, G2 and G3, which is the
                ' last column offset.
                If Controls.Find("rtbCard" + i.ToString + "N1", True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" + i.ToString + "G2", True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" + i.ToString + "G3", True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" + i.ToString + "O1", True)(0).BackColor = Color.DodgerBlue Then

                ElseIf (Controls.Find("rtbCard" + i.ToString + "N1", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" + i.ToString + "N1", True)(0).BackColor = Color.DodgerBlue) And (Controls.Find("rtbCard" + i.ToString + "G2", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" + i.ToString + "G2", True)(0).BackColor = Color.DodgerBlue) And (Controls.Find("rtbCard" + i.ToString + "G3", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" + i.ToString + "G3", True)(0).BackColor = Color.DodgerBlue) And (Controls.Find("rtbCard" + i.ToString + "O1", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" + i.ToString + "O1", True)(0).BackColor = Color.DodgerBlue) Then
                    Controls.Find("rtbCard" + i.ToString + "N1", True)(0).BackColor = Color.DodgerBlue
                    Controls.Find("rtbCard" + i.ToString + "G2", True)(0).BackColor = Color.DodgerBlue
                    Controls.Find("rtbCard" + i.ToString + "G3", True)(0).BackColor = Color.DodgerBlue
                    Controls.Find("rtbCard" + i.ToString + "O1", True)(0).BackColor = Color.DodgerBlue
                    flagBingo = True
                End If
                ' The second row band covers rows 2 to 4. I3 also belongs to the first placement,
                ' so if that placement was claimed earlier in this same pass, its DodgerBlue still
                ' counts as marked here. Recoloring therefore never changes whether a later
                ' placement qualifies.
                If Controls.Find("rtbCard" + i.ToString + "B2", True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" + i.ToString + "I3", True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" + i.ToString + "I4", True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" + i.ToString + "N2", True)(0).BackColor = Color.DodgerBlue Then

                ElseIf (Controls.Find("rtbCard" + i.ToString + "B2", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" + i.ToString + "B2", True)(0).BackColor = Color.DodgerBlue) And (Controls.Find("rtbCard" + i.ToString + "I3", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" + i.ToString + "I3", True)(0).BackColor = Color.DodgerBlue) And (Controls.Find("rtbCard" + i.ToString + "I4", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" + i.ToString + "I4", True)(0).BackColor = Color.DodgerBlue) And (Controls.Find("rtbCard" + i.ToString + "N2", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" + i.ToString + "N2", True)(0).BackColor = Color.DodgerBlue) Then
                    Controls.Find("rtbCard" + i.ToString + "B2", True)(0).BackColor = Color.DodgerBlue
                    Controls.Find("rtbCard" + i.ToString + "I3", True)(0).BackColor = Color.DodgerBlue
                    Controls.Find("rtbCard" + i.ToString + "I4", True)(0).BackColor = Color.DodgerBlue
                    Controls.Find("rtbCard" + i.ToString + "N2", True)(0).BackColor = Color.DodgerBlue
                    flagBingo = True
                End If
                ' This is the middle column offset of the second row band, which is the only
                ' placement that uses all of N3, N4 and G2 together.
                If Controls.Find("rtbCard" + i.ToString + "I2", True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" + i.ToString + "N3", True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" + i.ToString + "N4", True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" + i.ToString + "G2", True)(0).BackColor = Color.DodgerBlue Then

                ElseIf (Controls.Find("rtbCard" + i.ToString + "I2", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" + i.ToString + "I2", True)(0).BackColor = Color.DodgerBlue) And (Controls.Find("rtbCard" + i.ToString + "N3", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" + i.ToString + "N3", True)(0).BackColor = Color.DodgerBlue) And (Controls.Find("rtbCard" + i.ToString + "N4", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" + i.ToString + "N4", True)(0).BackColor = Color.DodgerBlue) And (Controls.Find("rtbCard" + i.ToString + "G2", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" + i.ToString + "G2", True)(0).BackColor = Color.DodgerBlue) Then
                    Controls.Find("rtbCard" + i.ToString + "I2", True)(0).BackColor = Color.DodgerBlue
                    Controls.Find("rtbCard" + i.ToString + "N3", True)(0).BackColor = Color.DodgerBlue
                    ' N3 sits in this placement too, so its text is hidden the same way as in the
                    ' first row band.
                    Controls.Find("rtbCard" + i.ToString + "N3", True)(0).ForeColor = Color.DodgerBlue
                    Controls.Find("rtbCard" + i.ToString + "N4", True)(0).BackColor = Color.DodgerBlue
                    Controls.Find("rtbCard" + i.ToString + "G2", True)(0).BackColor = Color.DodgerBlue
                    flagBingo = True
                End If
                ' This is the rightmost placement of the second row band, reaching column O at row
                ' 2.
                If Controls.Find("rtbCard" + i.ToString + "N2", True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" + i.ToString + "G3", True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" + i.ToString + "G4", True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" + i.ToString + "O2", True)(0).BackColor = Color.DodgerBlue Then

                ElseIf (Controls.Find("rtbCard" + i.ToString + "N2", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" + i.ToString + "N2", True)(0).BackColor = Color.DodgerBlue) And (Controls.Find("rtbCard" + i.ToString + "G3", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" + i.ToString + "G3", True)(0).BackColor = Color.DodgerBlue) And (Controls.Find("rtbCard" + i.ToString + "G4", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" + i.ToString + "G4", True)(0).BackColor = Color.DodgerBlue) And (Controls.Find("rtbCard" + i.ToString + "O2", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" + i.ToString + "O2", True)(0).BackColor = Color.DodgerBlue) Then
                    Controls.Find("rtbCard" + i.ToString + "N2", True)(0).BackColor = Color.DodgerBlue
                    Controls.Find("rtbCard" + i.ToString + "G3", True)(0).BackColor = Color.DodgerBlue
                    Controls.Find("rtbCard" + i.ToString + "G4", True)(0).BackColor = Color.DodgerBlue
                    Controls.Find("rtbCard" + i.ToString + "O2", True)(0).BackColor = Color.DodgerBlue
                    flagBingo = True
                End If
                ' The third row band covers rows 3 to 5. This is the lowest offset, so row 5 is
                ' the bottom edge the pattern can reach.
                If Controls.Find("rtbCard" + i.ToString + "B3", True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" + i.ToString + "I4", True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" + i.ToString + "I5", True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" + i.ToString + "N3", True)(0).BackColor = Color.DodgerBlue Then

                ElseIf (Controls.Find("rtbCard" + i.ToString + "B3", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" + i.ToString + "B3", True)(0).BackColor = Color.DodgerBlue) And (Controls.Find("rtbCard" + i.ToString + "I4", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" + i.ToString + "I4", True)(0).BackColor = Color.DodgerBlue) And (Controls.Find("rtbCard" + i.ToString + "I5", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" + i.ToString + "I5", True)(0).BackColor = Color.DodgerBlue) And (Controls.Find("rtbCard" + i.ToString + "N3", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" + i.ToString + "N3", True)(0).BackColor = Color.DodgerBlue) Then
                    Controls.Find("rtbCard" + i.ToString + "B3", True)(0).BackColor = Color.DodgerBlue
                    Controls.Find("rtbCard" + i.ToString + "I4", True)(0).BackColor = Color.DodgerBlue
                    Controls.Find("rtbCard" + i.ToString + "I5", True)(0).BackColor = Color.DodgerBlue
                    Controls.Find("rtbCard" + i.ToString + "N3", True)(0).BackColor = Color.DodgerBlue
                    ' N3 is the top-right corner of this placement, and it again gets a ForeColor
                    ' that matches its BackColor.
                    Controls.Find("rtbCard" + i.ToString + "N3", True)(0).ForeColor = Color.DodgerBlue
                    flagBingo = True
                End If
                ' This placement uses N4 and N5 but not N3, so unlike its neighbors it recolors
                ' only BackColor.
                If Controls.Find("rtbCard" + i.ToString + "I3", True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" + i.ToString + "N4", True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" + i.ToString + "N5", True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" + i.ToString + "G3", True)(0).BackColor = Color.DodgerBlue Then

                ElseIf (Controls.Find("rtbCard" + i.ToString + "I3", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" + i.ToString + "I3", True)(0).BackColor = Color.DodgerBlue) And (Controls.Find("rtbCard" + i.ToString + "N4", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" + i.ToString + "N4", True)(0).BackColor = Color.DodgerBlue) And (Controls.Find("rtbCard" + i.ToString + "N5", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" + i.ToString + "N5", True)(0).BackColor = Color.DodgerBlue) And (Controls.Find("rtbCard" + i.ToString + "G3", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" + i.ToString + "G3", True)(0).BackColor = Color.DodgerBlue) Then
                    Controls.Find("rtbCard" + i.ToString + "I3", True)(0).BackColor = Color.DodgerBlue
                    Controls.Find("rtbCard" + i.ToString + "N4", True)(0).BackColor = Color.DodgerBlue
                    Controls.Find("rtbCard" + i.ToString + "N5", True)(0).BackColor = Color.DodgerBlue
                    Controls.Find("rtbCard" + i.ToString + "G3", True)(0).BackColor = Color.DodgerBlue
                    flagBingo = True
                End If
                ' This is the last placement, N3, O3, G4 and G5, in the bottom-right corner of the
                ' card.
                If Controls.Find("rtbCard" + i.ToString + "N3", True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" + i.ToString + "G4", True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" + i.ToString + "G5", True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" + i.ToString + "O3", True)(0).BackColor = Color.DodgerBlue Then

                ElseIf (Controls.Find("rtbCard" + i.ToString + "N3", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" + i.ToString + "N3", True)(0).BackColor = Color.DodgerBlue) And (Controls.Find("rtbCard" + i.ToString + "G4", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" + i.ToString + "G4", True)(0).BackColor = Color.DodgerBlue) And (Controls.Find("rtbCard" + i.ToString + "G5", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" + i.ToString + "G5", True)(0).BackColor = Color.DodgerBlue) And (Controls.Find("rtbCard" + i.ToString + "O3", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" + i.ToString + "O3", True)(0).BackColor = Color.DodgerBlue) Then
                    Controls.Find("rtbCard" + i.ToString + "N3", True)(0).BackColor = Color.DodgerBlue
                    ' This is the fourth and last place where N3's ForeColor is matched to its
                    ' BackColor, alongside the second, fifth and seventh placements.
                    Controls.Find("rtbCard" + i.ToString + "N3", True)(0).ForeColor = Color.DodgerBlue
                    Controls.Find("rtbCard" + i.ToString + "G4", True)(0).BackColor = Color.DodgerBlue
                    Controls.Find("rtbCard" + i.ToString + "G5", True)(0).BackColor = Color.DodgerBlue
                    Controls.Find("rtbCard" + i.ToString + "O3", True)(0).BackColor = Color.DodgerBlue
                    ' Several placements on one card, and placements on several cards, can all be
                    ' claimed in a single call. The flag only ends up True, whatever the number of
                    ' claims.
                    flagBingo = True
                End If
            End If
        Next
    End Sub
End Class
