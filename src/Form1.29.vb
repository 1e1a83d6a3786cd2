' Scans up to ten cards held as named RichTextBox controls on the form and looks for lines that
' have just been completed, using each cell's BackColor as its state: a Red or DodgerBlue cell
' counts as covered, and a line that is already all DodgerBlue counts as finished earlier. When
' one card has three or more newly completed lines at once, every cell of those lines is repainted
' DodgerBlue, which marks them finished for later scans, and the shared flagBingo field is set.
' The bingoArr field supplies the column letters used to build the names of cells along a row.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Checks eight lines per card: the B, I, G and O columns, and rows 1, 2, 4 and 5. The N
    ''' column, row 3 and the diagonals are not examined here. Every control name built below must
    ''' exist, because each Find result is indexed at 0 with no check for an empty array.
    ''' </summary>
    Private Sub ThreeHardLines()
        For i = 1 To 10
            ' Only cards whose registration label shows exactly "Card Registered" are checked. Any
            ' other text skips the card, and its cells are neither counted nor repainted.
            If Controls.Find("lblRegisterCard" & i, True)(0).Text = "Card Registered" Then

                ' Counts the new lines on this card only. It is declared inside the loop, so it
                ' starts at zero for each card and lines on different cards never add up.
                Dim countTemp As Integer = 0
                ' Collects the cells of every newly completed line so they can all be repainted
                ' together if the card qualifies. A cell shared by two counted lines, such as B1
                ' when column B and row 1 both qualify, is added twice, which only repaints it
                ' twice.
                Dim gridArr As New ArrayList
                ' A column that is already fully DodgerBlue was finished on an earlier pass and is
                ' deliberately not counted again. Because VB's And and Or do not short-circuit,
                ' all ten lookups in the ElseIf run whenever this test fails.
                If Controls.Find("rtbCard" & i & "B1", True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" & i & "B2", True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" & i & "B3", True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" & i & "B4", True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" & i & "B5", True)(0).BackColor = Color.DodgerBlue Then
                    'no need to run check already line
                ElseIf (Controls.Find("rtbCard" & i & "B1", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & i & "B1", True)(0).BackColor = Color.DodgerBlue) And (Controls.Find("rtbCard" & i & "B2", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & i & "B2", True)(0).BackColor = Color.DodgerBlue) And (Controls.Find("rtbCard" & i & "B3", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & i & "B3", True)(0).BackColor = Color.DodgerBlue) And (Controls.Find("rtbCard" & i & "B4", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & i & "B4", True)(0).BackColor = Color.DodgerBlue) And (Controls.Find("rtbCard" & i & "B5", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & i & "B5", True)(0).BackColor = Color.DodgerBlue) Then
                    ' Reached when every cell is Red or DodgerBlue and at least one is Red,
                    ' meaning a mix of new and old marks. A cell in any other color blocks the
                    ' line.
                    countTemp += 1
                    ' Column cells are named by letter plus row digit, so rows 1 to 5 give the
                    ' five cells of column B.
                    For j = 1 To 5
                        gridArr.Add(Controls.Find("rtbCard" & i & "B" & j, True)(0))
                    Next
                End If
                ' Same test for column I: skip if already all blue, count it if each cell is red
                ' or blue.
                If Controls.Find("rtbCard" & i & "I1", True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" & i & "I2", True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" & i & "I3", True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" & i & "I4", True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" & i & "I5", True)(0).BackColor = Color.DodgerBlue Then
                    'no need to run check already line
                ElseIf (Controls.Find("rtbCard" & i & "I1", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & i & "I1", True)(0).BackColor = Color.DodgerBlue) And (Controls.Find("rtbCard" & i & "I2", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & i & "I2", True)(0).BackColor = Color.DodgerBlue) And (Controls.Find("rtbCard" & i & "I3", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & i & "I3", True)(0).BackColor = Color.DodgerBlue) And (Controls.Find("rtbCard" & i & "I4", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & i & "I4", True)(0).BackColor = Color.DodgerBlue) And (Controls.Find("rtbCard" & i & "I5", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & i & "I5", True)(0).BackColor = Color.DodgerBlue) Then
                    countTemp += 1
                    For j = 1 To 5
                        gridArr.Add(Controls.Find("rtbCard" & i & "I" & j, True)(0))
                    Next
                End If
                If Controls.Find("rtbCard" & i & "G1", True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" & i & "G2", True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" & i & "G3", True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" & i & "G4", True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" & i & "G5", True)(0).BackColor = Color.DodgerBlue Then
                    'no need to run check already line
                ElseIf (Controls.Find("rtbCard" & i & "G1", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & i & "G1", True)(0).BackColor = Color.DodgerBlue) And (Controls.Find("rtbCard" & i & "G2", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & i & "G2", True)(0).BackColor = Color.DodgerBlue) And (Controls.Find("rtbCard" & i & "G3", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & i & "G3", True)(0).BackColor = Color.DodgerBlue) And (Controls.Find("rtbCard" & i & "G4", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & i & "G4", True)(0).BackColor = Color.DodgerBlue) And (Controls.Find("rtbCard" & i & "G5", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & i & "G5", True)(0).BackColor = Color.DodgerBlue) Then
                    countTemp += 1
                    For j = 1 To 5
                        gridArr.Add(Controls.Find("rtbCard" & i & "G" & j, True)(0))
                    Next
                End If
                If Controls.Find("rtbCard" & i & "O1", True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" & i & "O2", True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" & i & "O3", True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" & i & "O4", True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" & i & "O5", True)(0).BackColor = Color.DodgerBlue Then
                    'no need to run check already line
                ElseIf (Controls.Find("rtbCard" & i & "O1", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & i & "O1", True)(0).BackColor = Color.DodgerBlue) And (Controls.Find("rtbCard" & i & "O2", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & i & "O2", True)(0).BackColor = Color.DodgerBlue) And (Controls.Find("rtbCard" & i & "O3", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & i & "O3", True)(0).BackColor = Color.DodgerBlue) And (Controls.Find("rtbCard" & i & "O4", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & i & "O4", True)(0).BackColor = Color.DodgerBlue) And (Controls.Find("rtbCard" & i & "O5", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & i & "O5", True)(0).BackColor = Color.DodgerBlue) Then
                    countTemp += 1
                    For j = 1 To 5
                        gridArr.Add(Controls.Find("rtbCard" & i & "O" & j, True)(0))
                    Next
                End If
                ' Rows are tested the same way, but across the five column letters at a fixed row
                ' digit, here row 1.
                If Controls.Find("rtbCard" & i & "B1", True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" & i & "I1", True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" & i & "N1", True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" & i & "G1", True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" & i & "O1", True)(0).BackColor = Color.DodgerBlue Then
                    'no need to run check already line
                ElseIf (Controls.Find("rtbCard" & i & "B1", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & i & "B1", True)(0).BackColor = Color.DodgerBlue) And (Controls.Find("rtbCard" & i & "I1", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & i & "I1", True)(0).BackColor = Color.DodgerBlue) And (Controls.Find("rtbCard" & i & "N1", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & i & "N1", True)(0).BackColor = Color.DodgerBlue) And (Controls.Find("rtbCard" & i & "G1", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & i & "G1", True)(0).BackColor = Color.DodgerBlue) And (Controls.Find("rtbCard" & i & "O1", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & i & "O1", True)(0).BackColor = Color.DodgerBlue) Then
                    countTemp += 1
                    ' Each string in bingoArr is placed between the card number and the row digit
                    ' to build the cell name. Row 1 therefore adds one cell per entry in bingoArr,
                    ' while the five-letter condition above is written out by hand.
                    For Each s As String In bingoArr
                        gridArr.Add(Controls.Find("rtbCard" & i & s & "1", True)(0))
                    Next
                End If
                If Controls.Find("rtbCard" & i & "B2", True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" & i & "I2", True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" & i & "N2", True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" & i & "G2", True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" & i & "O2", True)(0).BackColor = Color.DodgerBlue Then
                    'no need to run check already line
                ElseIf (Controls.Find("rtbCard" & i & "B2", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & i & "B2", True)(0).BackColor = Color.DodgerBlue) And (Controls.Find("rtbCard" & i & "I2", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & i & "I2", True)(0).BackColor = Color.DodgerBlue) And (Controls.Find("rtbCard" & i & "N2", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & i & "N2", True)(0).BackColor = Color.DodgerBlue) And (Controls.Find("rtbCard" & i & "G2", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & i & "G2", True)(0).BackColor = Color.DodgerBlue) And (Controls.Find("rtbCard" & i & "O2", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & i & "O2", True)(0).BackColor = Color.DodgerBlue) Then
                    countTemp += 1
                    For Each s As String In bingoArr
                        gridArr.Add(Controls.Find("rtbCard" & i & s & "2", True)(0))
                    Next
                End If
                ' The row checks go from row 2 straight to row 4, so row 3 never adds to
                ' countTemp. Example: if column B and rows 1 and 2 are all newly red, countTemp
                ' ends at 3 and the card qualifies. If instead row 2 was already all blue, it
                ' takes the skip branch, countTemp ends at 2, and nothing is repainted.
                If Controls.Find("rtbCard" & i & "B4", True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" & i & "I4", True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" & i & "N4", True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" & i & "G4", True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" & i & "O4", True)(0).BackColor = Color.DodgerBlue Then
                    'no need to run check already line
                ElseIf (Controls.Find("rtbCard" & i & "B4", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & i & "B4", True)(0).BackColor = Color.DodgerBlue) And (Controls.Find("rtbCard" & i & "I4", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & i & "I4", True)(0).BackColor = Color.DodgerBlue) And (Controls.Find("rtbCard" & i & "N4", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & i & "N4", True)(0).BackColor = Color.DodgerBlue) And (Controls.Find("rtbCard" & i & "G4", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & i & "G4", True)(0).BackColor = Color.DodgerBlue) And (Controls.Find("rtbCard" & i & "O4", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & i & "O4", True)(0).BackColor = Color.DodgerBlue) Then
                    countTemp += 1
                    For Each s As String In bingoArr
                        gridArr.Add(Controls.Find("rtbCard" & i & s & "4", True)(0))
                    Next
                End If
                If Controls.Find("rtbCard" & i & "B5", True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" & i & "I5", True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" & i & "N5", True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" & i & "G5", True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" & i & "O5", True)(0).BackColor = Color.DodgerBlue Then
                    'no need to run check already line
                ElseIf (Controls.Find("rtbCard" & i & "B5", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & i & "B5", True)(0).BackColor = Color.DodgerBlue) And (Controls.Find("rtbCard" & i & "I5", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & i & "I5", True)(0).BackColor = Color.DodgerBlue) And (Controls.Find("rtbCard" & i & "N5", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & i & "N5", True)(0).BackColor = Color.DodgerBlue) And (Controls.Find("rtbCard" & i & "G5", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & i & "G5", True)(0).BackColor = Color.DodgerBlue) And (Controls.Find("rtbCard" & i & "O5", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & i & "O5", True)(0).BackColor = Color.DodgerBlue) Then
                    countTemp += 1
                    For Each s As String In bingoArr
                        gridArr.Add(Controls.Find("rtbCard" & i & s & "5", True)(0))
                    Next
                End If
                ' At least three new lines are needed. Two new lines do not flag, but three or
                ' more do, so a card that completes four at once is flagged here too.
                If countTemp >= 3 Then
                    ' Repainting the collected cells DodgerBlue turns the counted lines into
                    ' finished lines, so a later call takes the skip branch for them and does not
                    ' count them again. Each entry in gridArr must be a RichTextBox, or the loop's
                    ' cast fails.
                    For Each rtb As RichTextBox In gridArr
                        rtb.BackColor = Color.DodgerBlue
                    Next
                    ' This method only ever sets the flag to True, never back to False. Once any
                    ' card qualifies, it stays True while the remaining cards are scanned, and
                    ' more than one card can be repainted in the same call.
                    flagBingo = True
                End If
            End If
        Next
    End Sub

End Class
