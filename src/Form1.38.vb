' Decides, for each of up to ten registered bingo cards, whether eight fixed lines together form a
' four-line jackpot: the B, I, G and O columns and rows 1, 2, 4 and 5. Each cell's state is read
' only from its BackColor. A line counts only when all five of its cells are Red or DodgerBlue and
' at least one of them is not DodgerBlue; a line that is already entirely DodgerBlue is passed
' over. For each card, the cells of the counted lines are gathered, and once four or more lines
' count they are repainted DodgerBlue and the shared flagJackpot field is raised for other form
' code to read. Every cell is reached by name through Controls.Find, so the form must hold
' controls named rtbCard{card}{letter}{row} and lblRegisterCard{card}.
Partial Public Class Form1
    Inherits Form

    ''' <summary>
    ''' Scans each registered card for columns B, I, G, O and rows 1, 2, 4, 5 whose cells are all
    ''' called. The N column and row 3 are never tested. A card wins with four or more such
    ''' lines: three leave it unchanged. Each card is judged on its own, so
    ''' several cards can win in one call.
    ''' </summary>
    Private Sub FourHardLinesJackpot()
        ' Card numbers run from 1 to 10 and the bound is fixed, so a card numbered 11 or higher is
        ' never examined.
        For i As Integer = 1 To 10
            ' Controls.Find searches child controls recursively and index 0 takes the first match,
            ' so a missing label raises an exception rather than skipping the card. Only the exact
            ' text "Card Registered" lets a card through; any other text, empty included, skips
            ' the card and changes nothing.
            If Controls.Find("lblRegisterCard" & i, True)(0).Text = "Card Registered" Then
                ' count holds how many of the eight lines qualify on this card. It restarts at
                ' zero for each card, so one card's lines never help another card win.
                Dim count As Integer = 0
                ' hardArr gathers the cell controls of each qualifying line so they can be
                ' repainted together once the total is known. A cell where a column and a row
                ' cross is added once per line, and painting it twice gives the same colour.
                Dim hardArr As New ArrayList
                ' Hard Lines
                ' B - 1 to 5
                If Controls.Find("rtbCard" & i & "B1", True)(0).BackColor = Color.DodgerBlue And _
                    Controls.Find("rtbCard" & i & "B2", True)(0).BackColor = Color.DodgerBlue And _
                    Controls.Find("rtbCard" & i & "B3", True)(0).BackColor = Color.DodgerBlue And _
                    Controls.Find("rtbCard" & i & "B4", True)(0).BackColor = Color.DodgerBlue And _
                    Controls.Find("rtbCard" & i & "B5", True)(0).BackColor = Color.DodgerBlue Then
                    'pass
                ElseIf (Controls.Find("rtbCard" & i & "B1", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & i & "B1", True)(0).BackColor = Color.DodgerBlue) And _
                    (Controls.Find("rtbCard" & i & "B2", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & i & "B2", True)(0).BackColor = Color.DodgerBlue) And _
                    (Controls.Find("rtbCard" & i & "B3", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & i & "B3", True)(0).BackColor = Color.DodgerBlue) And _
                    (Controls.Find("rtbCard" & i & "B4", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & i & "B4", True)(0).BackColor = Color.DodgerBlue) And _
                    (Controls.Find("rtbCard" & i & "B5", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & i & "B5", True)(0).BackColor = Color.DodgerBlue) Then
                    ' This is reached only when the all-DodgerBlue test above failed and every
                    ' cell is Red or DodgerBlue, which means at least one cell is Red. Example: B1
                    ' to B5 as Red, Red, DodgerBlue, Red, Red counts, while five DodgerBlue cells,
                    ' or any cell of another colour, does not.
                    count += 1
                    ' The column's cells are named by letter plus row number 1 to 5, so this loop
                    ' rebuilds the same five names tested above and adds those controls.
                    For x As Integer = 1 To 5
                        hardArr.Add(Controls.Find("rtbCard" & i & "B" & x, True)(0))
                    Next
                End If
                ' I - 1 to 5
                If Controls.Find("rtbCard" & i & "I1", True)(0).BackColor = Color.DodgerBlue And _
                   Controls.Find("rtbCard" & i & "I2", True)(0).BackColor = Color.DodgerBlue And _
                   Controls.Find("rtbCard" & i & "I3", True)(0).BackColor = Color.DodgerBlue And _
                   Controls.Find("rtbCard" & i & "I4", True)(0).BackColor = Color.DodgerBlue And _
                   Controls.Find("rtbCard" & i & "I5", True)(0).BackColor = Color.DodgerBlue Then
                    'pass
                ElseIf (Controls.Find("rtbCard" & i & "I1", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & i & "I1", True)(0).BackColor = Color.DodgerBlue) And _
                   (Controls.Find("rtbCard" & i & "I2", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & i & "I2", True)(0).BackColor = Color.DodgerBlue) And _
                   (Controls.Find("rtbCard" & i & "I3", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & i & "I3", True)(0).BackColor = Color.DodgerBlue) And _
                   (Controls.Find("rtbCard" & i & "I4", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & i & "I4", True)(0).BackColor = Color.DodgerBlue) And _
                   (Controls.Find("rtbCard" & i & "I5", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & i & "I5", True)(0).BackColor = Color.DodgerBlue) Then
                    count += 1
                    For x As Integer = 1 To 5
                        hardArr.Add(Controls.Find("rtbCard" & i & "I" & x, True)(0))
                    Next
                End If
                ' G - 1 to 5
                If Controls.Find("rtbCard" & i & "G1", True)(0).BackColor = Color.DodgerBlue And _
                   Controls.Find("rtbCard" & i & "G2", True)(0).BackColor = Color.DodgerBlue And _
                   Controls.Find("rtbCard" & i & "G3", True)(0).BackColor = Color.DodgerBlue And _
                   Controls.Find("rtbCard" & i & "G4", True)(0).BackColor = Color.DodgerBlue And _
                   Controls.Find("rtbCard" & i & "G5", True)(0).BackColor = Color.DodgerBlue Then
                    'pass
                ElseIf (Controls.Find("rtbCard" & i & "G1", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & i & "G1", True)(0).BackColor = Color.DodgerBlue) And _
                   (Controls.Find("rtbCard" & i & "G2", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & i & "G2", True)(0).BackColor = Color.DodgerBlue) And _
                   (Controls.Find("rtbCard" & i & "G3", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & i & "G3", True)(0).BackColor = Color.DodgerBlue) And _
                   (Controls.Find("rtbCard" & i & "G4", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & i & "G4", True)(0).BackColor = Color.DodgerBlue) And _
                   (Controls.Find("rtbCard" & i & "G5", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & i & "G5", True)(0).BackColor = Color.DodgerBlue) Then
                    ' The G column is tested over all five rows, including its row 3 cell, even
                    ' though row 3 itself is never tested as a line.
                    count += 1
                    For x As Integer = 1 To 5
                        hardArr.Add(Controls.Find("rtbCard" & i & "G" & x, True)(0))
                    Next
                End If
                ' O - 1 to 5
                If Controls.Find("rtbCard" & i & "O1", True)(0).BackColor = Color.DodgerBlue And _
                   Controls.Find("rtbCard" & i & "O2", True)(0).BackColor = Color.DodgerBlue And _
                   Controls.Find("rtbCard" & i & "O3", True)(0).BackColor = Color.DodgerBlue And _
                   Controls.Find("rtbCard" & i & "O4", True)(0).BackColor = Color.DodgerBlue And _
                   Controls.Find("rtbCard" & i & "O5", True)(0).BackColor = Color.DodgerBlue Then
                    'pass
                ElseIf (Controls.Find("rtbCard" & i & "O1", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & i & "O1", True)(0).BackColor = Color.DodgerBlue) And _
                      (Controls.Find("rtbCard" & i & "O2", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & i & "O2", True)(0).BackColor = Color.DodgerBlue) And _
                      (Controls.Find("rtbCard" & i & "O3", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & i & "O3", True)(0).BackColor = Color.DodgerBlue) And _
                      (Controls.Find("rtbCard" & i & "O4", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & i & "O4", True)(0).BackColor = Color.DodgerBlue) And _
                      (Controls.Find("rtbCard" & i & "O5", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & i & "O5", True)(0).BackColor = Color.DodgerBlue) Then
                    ' The O column is the last of the four columns, so at this point count is
                    ' between 0 and 4.
                    count += 1
                    For x As Integer = 1 To 5
                        hardArr.Add(Controls.Find("rtbCard" & i & "O" & x, True)(0))
                    Next
                End If

                ' Rows 1, 2, 4 and 5
                If Controls.Find("rtbCard" & i & "B1", True)(0).BackColor = Color.DodgerBlue And _
                    Controls.Find("rtbCard" & i & "I1", True)(0).BackColor = Color.DodgerBlue And _
                    Controls.Find("rtbCard" & i & "N1", True)(0).BackColor = Color.DodgerBlue And _
                    Controls.Find("rtbCard" & i & "G1", True)(0).BackColor = Color.DodgerBlue And _
                    Controls.Find("rtbCard" & i & "O1", True)(0).BackColor = Color.DodgerBlue Then
                    'pass
                ElseIf (Controls.Find("rtbCard" & i & "B1", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & i & "B1", True)(0).BackColor = Color.DodgerBlue) And _
                    (Controls.Find("rtbCard" & i & "I1", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & i & "I1", True)(0).BackColor = Color.DodgerBlue) And _
                    (Controls.Find("rtbCard" & i & "N1", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & i & "N1", True)(0).BackColor = Color.DodgerBlue) And _
                    (Controls.Find("rtbCard" & i & "G1", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & i & "G1", True)(0).BackColor = Color.DodgerBlue) And _
                    (Controls.Find("rtbCard" & i & "O1", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & i & "O1", True)(0).BackColor = Color.DodgerBlue) Then
                    ' Row 1 spans all five letters, N1 included, so an N-column cell can take part
                    ' through the rows even though the N column is never tested as a line.
                    count += 1
                    ' The cells added here are named from the entries of bingoArr followed by the
                    ' row number, so this collection follows bingoArr's contents, while the
                    ' condition above names B, I, N, G and O directly.
                    For Each bingoChar As String In bingoArr
                        hardArr.Add(Controls.Find("rtbCard" & i & bingoChar & 1, True)(0))
                    Next
                End If
                ' Row 2 uses the same test: every cell Red or DodgerBlue, but not all DodgerBlue.
                If Controls.Find("rtbCard" & i & "B2", True)(0).BackColor = Color.DodgerBlue And _
                    Controls.Find("rtbCard" & i & "I2", True)(0).BackColor = Color.DodgerBlue And _
                    Controls.Find("rtbCard" & i & "N2", True)(0).BackColor = Color.DodgerBlue And _
                    Controls.Find("rtbCard" & i & "G2", True)(0).BackColor = Color.DodgerBlue And _
                    Controls.Find("rtbCard" & i & "O2", True)(0).BackColor = Color.DodgerBlue Then
                    'pass
                ElseIf (Controls.Find("rtbCard" & i & "B2", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & i & "B2", True)(0).BackColor = Color.DodgerBlue) And _
                    (Controls.Find("rtbCard" & i & "I2", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & i & "I2", True)(0).BackColor = Color.DodgerBlue) And _
                    (Controls.Find("rtbCard" & i & "N2", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & i & "N2", True)(0).BackColor = Color.DodgerBlue) And _
                    (Controls.Find("rtbCard" & i & "G2", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & i & "G2", True)(0).BackColor = Color.DodgerBlue) And _
                    (Controls.Find("rtbCard" & i & "O2", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & i & "O2", True)(0).BackColor = Color.DodgerBlue) Then
                    count += 1
                    For Each bingoChar As String In bingoArr
                        hardArr.Add(Controls.Find("rtbCard" & i & bingoChar & 2, True)(0))
                    Next
                End If
                ' Row 3 is skipped, so the middle row, N3 included, never contributes a line; row
                ' 4 is the next row tested.
                If Controls.Find("rtbCard" & i & "B4", True)(0).BackColor = Color.DodgerBlue And _
                    Controls.Find("rtbCard" & i & "I4", True)(0).BackColor = Color.DodgerBlue And _
                    Controls.Find("rtbCard" & i & "N4", True)(0).BackColor = Color.DodgerBlue And _
                    Controls.Find("rtbCard" & i & "G4", True)(0).BackColor = Color.DodgerBlue And _
                    Controls.Find("rtbCard" & i & "O4", True)(0).BackColor = Color.DodgerBlue Then
                    'pass
                ElseIf (Controls.Find("rtbCard" & i & "B4", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & i & "B4", True)(0).BackColor = Color.DodgerBlue) And _
                    (Controls.Find("rtbCard" & i & "I4", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & i & "I4", True)(0).BackColor = Color.DodgerBlue) And _
                    (Controls.Find("rtbCard" & i & "N4", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & i & "N4", True)(0).BackColor = Color.DodgerBlue) And _
                    (Controls.Find("rtbCard" & i & "G4", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & i & "G4", True)(0).BackColor = Color.DodgerBlue) And _
                    (Controls.Find("rtbCard" & i & "O4", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & i & "O4", True)(0).BackColor = Color.DodgerBlue) Then
                    count += 1
                    For Each bingoChar As String In bingoArr
                        hardArr.Add(Controls.Find("rtbCard" & i & bingoChar & 4, True)(0))
                    Next
                End If
                ' Row 5 is the last of the eight lines, so count ends between 0 and 8.
                If Controls.Find("rtbCard" & i & "B5", True)(0).BackColor = Color.DodgerBlue And _
                    Controls.Find("rtbCard" & i & "I5", True)(0).BackColor = Color.DodgerBlue And _
                    Controls.Find("rtbCard" & i & "N5", True)(0).BackColor = Color.DodgerBlue And _
                    Controls.Find("rtbCard" & i & "G5", True)(0).BackColor = Color.DodgerBlue And _
                    Controls.Find("rtbCard" & i & "O5", True)(0).BackColor = Color.DodgerBlue Then
                    'pass
                ElseIf (Controls.Find("rtbCard" & i & "B5", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & i & "B5", True)(0).BackColor = Color.DodgerBlue) And _
                    (Controls.Find("rtbCard" & i & "I5", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & i & "I5", True)(0).BackColor = Color.DodgerBlue) And _
                    (Controls.Find("rtbCard" & i & "N5", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & i & "N5", True)(0).BackColor = Color.DodgerBlue) And _
                    (Controls.Find("rtbCard" & i & "G5", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & i & "G5", True)(0).BackColor = Color.DodgerBlue) And _
                    (Controls.Find("rtbCard" & i & "O5", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & i & "O5", True)(0).BackColor = Color.DodgerBlue) Then
                    count += 1
                    For Each bingoChar As String In bingoArr
                        hardArr.Add(Controls.Find("rtbCard" & i & bingoChar & 5, True)(0))
                    Next
                End If

                ' if count >= 4
                If count >= 4 Then
                    For Each ctrl As RichTextBox In hardArr
                        ' After painting, every cell of these lines is DodgerBlue, so on a later
                        ' call each such line meets the all-DodgerBlue branch and no longer
                        ' counts.
                        ctrl.BackColor = Color.DodgerBlue
                    Next
                    ' This method only sets the flag and never clears it, so once any card reaches
                    ' four lines it stays True for the rest of this call and for any other code
                    ' that reads it.
                    flagJackpot = True
                End If
            End If
        Next
    End Sub
End Class
