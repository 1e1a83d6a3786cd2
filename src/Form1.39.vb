' Checks up to ten bingo cards on the form and declares a win on a registered card when exactly
' four of its five rows are newly complete. Each cell is a RichTextBox found by name, and its
' BackColor is the only cell state read. A row counts when every cell is Red or DodgerBlue but not
' all are already DodgerBlue. When four rows count, their cells are repainted DodgerBlue and the
' form-level flagBingo is set.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Each card is judged on its own, and a win on any card sets the same flagBingo. This method
    ''' sets the flag to True but never clears it.
    ''' </summary>
    Private Sub FourHorizontalLines()
        ' Card numbers 1 to 10 are built into the control names, such as lblRegisterCard3 and
        ' rtbCard3B1. Each of these controls must exist, because Find returns an empty array for a
        ' missing name and indexing it with (0) throws.
        For a As Integer = 1 To 10

            ' Only the label's text decides whether a card takes part. A card whose label shows
            ' anything else is skipped and left unchanged.
            If Me.Controls.Find("lblRegisterCard" & a, True)(0).Text = "Card Registered" Then
                ' The count and list are made fresh for each card, so rows found on one card never
                ' carry over to the next.
                Dim count As Integer = 0
                Dim RTBWinArr As New ArrayList
                count = 0
                RTBWinArr = New ArrayList
                ' A row whose five cells are all DodgerBlue is skipped and not counted. VB's And
                ' and Or do not short-circuit, so every Find in these conditions runs even after
                ' one comparison fails.
                If Me.Controls.Find("rtbCard" & a & "B1", True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & a & "I1", True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & a & "N1", True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & a & "G1", True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & a & "O1", True)(0).BackColor = Color.DodgerBlue Then
                    'pass
                ElseIf (Me.Controls.Find("rtbCard" & a & "B1", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & a & "B1", True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & a & "I1", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & a & "I1", True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & a & "N1", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & a & "N1", True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & a & "G1", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & a & "G1", True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & a & "O1", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & a & "O1", True)(0).BackColor = Color.DodgerBlue) Then
                    ' A row reaches this point when each cell is Red or DodgerBlue and at least
                    ' one is Red. For example, with cells Red, Red, DodgerBlue, Red, Red, count
                    ' goes from 0 to 1.
                    count = count + 1
                    ' The row's cells are collected by joining each bingoArr entry with the row
                    ' digit. This keeps the list in the same order as bingoArr.
                    For Each elem As String In bingoArr
                        RTBWinArr.Add(Me.Controls.Find("rtbCard" & a & elem & "1", True)(0))
                    Next
                End If

                ' The row 2 check uses the same rule as row 1: a row already all DodgerBlue is
                ' passed over.
                If Me.Controls.Find("rtbCard" & a & "B2", True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & a & "I2", True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & a & "N2", True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & a & "G2", True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & a & "O2", True)(0).BackColor = Color.DodgerBlue Then
                    'Pass
                ElseIf (Me.Controls.Find("rtbCard" & a & "B2", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & a & "B2", True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & a & "I2", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & a & "I2", True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & a & "N2", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & a & "N2", True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & a & "G2", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & a & "G2", True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & a & "O2", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & a & "O2", True)(0).BackColor = Color.DodgerBlue) Then
                    count = count + 1
                    For Each elem As String In bingoArr
                        RTBWinArr.Add(Me.Controls.Find("rtbCard" & a & elem & "2", True)(0))
                    Next
                End If

                ' The row 3 cells include the one named N3, which is the only cell that gets its
                ' ForeColor changed when the card wins.
                If Me.Controls.Find("rtbCard" & a & "B3", True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & a & "I3", True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & a & "N3", True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & a & "G3", True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & a & "O3", True)(0).BackColor = Color.DodgerBlue Then
                    'Pass
                ElseIf (Me.Controls.Find("rtbCard" & a & "B3", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & a & "B3", True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & a & "I3", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & a & "I3", True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & a & "N3", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & a & "N3", True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & a & "G3", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & a & "G3", True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & a & "O3", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & a & "O3", True)(0).BackColor = Color.DodgerBlue) Then
                    count = count + 1
                    For Each elem As String In bingoArr
                        RTBWinArr.Add(Me.Controls.Find("rtbCard" & a & elem & "3", True)(0))
                    Next
                End If

                ' The row 4 check is unchanged from the rows above, and a qualifying row adds five
                ' more cells to RTBWinArr.
                If Me.Controls.Find("rtbCard" & a & "B4", True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & a & "I4", True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & a & "N4", True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & a & "G4", True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & a & "O4", True)(0).BackColor = Color.DodgerBlue Then
                    'Pass
                ElseIf (Me.Controls.Find("rtbCard" & a & "B4", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & a & "B4", True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & a & "I4", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & a & "I4", True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & a & "N4", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & a & "N4", True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & a & "G4", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & a & "G4", True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & a & "O4", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & a & "O4", True)(0).BackColor = Color.DodgerBlue) Then
                    count = count + 1
                    For Each elem As String In bingoArr
                        RTBWinArr.Add(Me.Controls.Find("rtbCard" & a & elem & "4", True)(0))
                    Next
                End If

                ' After row 5, count holds a value from 0 to 5, and RTBWinArr holds five times
                ' count controls.
                If Me.Controls.Find("rtbCard" & a & "B5", True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & a & "I5", True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & a & "N5", True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & a & "G5", True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & a & "O5", True)(0).BackColor = Color.DodgerBlue Then
                    'Pass
                ElseIf (Me.Controls.Find("rtbCard" & a & "B5", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & a & "B5", True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & a & "I5", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & a & "I5", True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & a & "N5", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & a & "N5", True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & a & "G5", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & a & "G5", True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & a & "O5", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & a & "O5", True)(0).BackColor = Color.DodgerBlue) Then
                    count = count + 1
                    For Each elem As String In bingoArr
                        RTBWinArr.Add(Me.Controls.Find("rtbCard" & a & elem & "5", True)(0))
                    Next
                End If

                ' The test is for exactly four rows. If row 1 is already all DodgerBlue and rows 2
                ' to 5 each qualify, count is 4 and the card wins. If all five rows qualify, count
                ' is 5, so there is no win and nothing is repainted.
                If count = 4 Then
                    ' Every item in RTBWinArr is a RichTextBox, and the loop variable's type
                    ' relies on that. If Find returned some other control type under one of these
                    ' names, the cast here would throw.
                    For Each elem As RichTextBox In RTBWinArr
                        ' Repainting the counted rows DodgerBlue means that on a later call they
                        ' fall into the skipped all-DodgerBlue branch.
                        elem.BackColor = Color.DodgerBlue
                        ' All names in the list belong to card a, so only that card's N3 cell
                        ' matches. Giving it a ForeColor equal to its BackColor makes its text
                        ' blend into the background.
                        If elem.Name.Contains("N3") Then
                            elem.ForeColor = Color.DodgerBlue
                        End If
                    Next
                    ' The flag is set once per winning card. Several cards can win in the same
                    ' pass.
                    flagBingo = True
                End If
            End If
        Next
    End Sub

End Class
