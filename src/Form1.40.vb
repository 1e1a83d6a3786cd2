' Scans every registered bingo card on the form for a four-row jackpot and, when one card has
' exactly four qualifying rows, turns those rows solid DodgerBlue and raises the shared
' flagJackpot field. Cells are looked up by name on each check, as "rtbCard" plus card number plus
' column letter plus row number, and their state is read only from BackColor. A cell is treated as
' marked when it is Red or DodgerBlue. The method reads and writes form controls directly and
' returns nothing, so callers learn the outcome only through flagJackpot and the recolored cells.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Each card's rows are judged on their own, and a win on one card does not stop the scan.
    ''' Later cards can also be recolored in the same call.
    ''' </summary>
    Private Sub FourHorizontalLinesJackpot()
        ' Cards are numbered 1 to 10. Every index needs its own label and 25 RichTextBox cells,
        ' because Find(...)(0) throws when no control matches the name.
        For i = 1 To 10
            ' Cards whose label does not read exactly "Card Registered" are skipped entirely.
            If Me.Controls.Find("lblRegisterCard" & i, True)(0).Text = "Card Registered" Then
                ' Both values are declared inside the card loop, so each card starts with a count
                ' of zero and an empty list of cells.
                Dim counter As Integer = 0
                Dim horizontalArr As New ArrayList
                counter = 0
                horizontalArr = New ArrayList
                ' Each row gets a two-step test. When all five cells are already DodgerBlue, the
                ' Then branch is empty, so the row is not counted. In VB, And and Or evaluate both
                ' sides, so every Find in the condition runs.
                If Me.Controls.Find("rtbCard" & i & "B1", True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & i & "I1", True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & i & "N1", True)(0).BackColor = Color.DodgerBlue And _
                    Me.Controls.Find("rtbCard" & i & "G1", True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & i & "O1", True)(0).BackColor = Color.DodgerBlue Then
                ElseIf (Me.Controls.Find("rtbCard" & i & "B1", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & i & "B1", True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & i & "I1", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & i & "I1", True)(0).BackColor = Color.DodgerBlue) And _
                    (Me.Controls.Find("rtbCard" & i & "N1", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & i & "N1", True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & i & "G1", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & i & "G1", True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & i & "O1", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & i & "O1", True)(0).BackColor = Color.DodgerBlue) Then
                    ' A row reaches this point only when all five cells are Red or DodgerBlue and
                    ' at least one is Red. An example is B1 Red and the rest DodgerBlue.
                    counter += 1
                    ' The entries of bingoArr supply the column letters, so the cells added here
                    ' are the ones whose names bingoArr produces for this row.
                    For Each letter As String In bingoArr
                        ' These controls are stored so they can be recolored later, and only if
                        ' the card meets the total.
                        horizontalArr.Add(Me.Controls.Find("rtbCard" & i & letter & "1", True)(0))
                    Next
                End If
                ' Row 2 follows the same rule as row 1. A row already fully DodgerBlue, for
                ' example from an earlier win, adds nothing.
                If Me.Controls.Find("rtbCard" & i & "B2", True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & i & "I2", True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & i & "N2", True)(0).BackColor = Color.DodgerBlue And _
                    Me.Controls.Find("rtbCard" & i & "G2", True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & i & "O2", True)(0).BackColor = Color.DodgerBlue Then
                ElseIf (Me.Controls.Find("rtbCard" & i & "B2", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & i & "B2", True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & i & "I2", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & i & "I2", True)(0).BackColor = Color.DodgerBlue) And _
                    (Me.Controls.Find("rtbCard" & i & "N2", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & i & "N2", True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & i & "G2", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & i & "G2", True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & i & "O2", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & i & "O2", True)(0).BackColor = Color.DodgerBlue) Then
                    ' Each qualifying row adds exactly one to the count, so the count runs from 0
                    ' to 5.
                    counter += 1
                    For Each letter As String In bingoArr
                        horizontalArr.Add(Me.Controls.Find("rtbCard" & i & letter & "2", True)(0))
                    Next
                End If
                ' Row 3 holds cell N3, which gets special handling when the cells are recolored.
                If Me.Controls.Find("rtbCard" & i & "B3", True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & i & "I3", True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & i & "N3", True)(0).BackColor = Color.DodgerBlue And _
                    Me.Controls.Find("rtbCard" & i & "G3", True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & i & "O3", True)(0).BackColor = Color.DodgerBlue Then
                ElseIf (Me.Controls.Find("rtbCard" & i & "B3", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & i & "B3", True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & i & "I3", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & i & "I3", True)(0).BackColor = Color.DodgerBlue) And _
                    (Me.Controls.Find("rtbCard" & i & "N3", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & i & "N3", True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & i & "G3", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & i & "G3", True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & i & "O3", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & i & "O3", True)(0).BackColor = Color.DodgerBlue) Then
                    counter += 1
                    For Each letter As String In bingoArr
                        horizontalArr.Add(Me.Controls.Find("rtbCard" & i & letter & "3", True)(0))
                    Next
                End If
                ' Row 4 uses the same mixed Red/DodgerBlue test.
                If Me.Controls.Find("rtbCard" & i & "B4", True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & i & "I4", True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & i & "N4", True)(0).BackColor = Color.DodgerBlue And _
                    Me.Controls.Find("rtbCard" & i & "G4", True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & i & "O4", True)(0).BackColor = Color.DodgerBlue Then
                ElseIf (Me.Controls.Find("rtbCard" & i & "B4", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & i & "B4", True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & i & "I4", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & i & "I4", True)(0).BackColor = Color.DodgerBlue) And _
                    (Me.Controls.Find("rtbCard" & i & "N4", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & i & "N4", True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & i & "G4", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & i & "G4", True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & i & "O4", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & i & "O4", True)(0).BackColor = Color.DodgerBlue) Then
                    counter += 1
                    For Each letter As String In bingoArr
                        horizontalArr.Add(Me.Controls.Find("rtbCard" & i & letter & "4", True)(0))
                    Next
                End If
                ' Row 5 is the last row checked before the count is compared with four.
                If Me.Controls.Find("rtbCard" & i & "B5", True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & i & "I5", True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & i & "N5", True)(0).BackColor = Color.DodgerBlue And _
                    Me.Controls.Find("rtbCard" & i & "G5", True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & i & "O5", True)(0).BackColor = Color.DodgerBlue Then
                ElseIf (Me.Controls.Find("rtbCard" & i & "B5", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & i & "B5", True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & i & "I5", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & i & "I5", True)(0).BackColor = Color.DodgerBlue) And _
                    (Me.Controls.Find("rtbCard" & i & "N5", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & i & "N5", True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & i & "G5", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & i & "G5", True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & i & "O5", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & i & "O5", True)(0).BackColor = Color.DodgerBlue) Then
                    counter += 1
                    For Each letter As String In bingoArr
                        horizontalArr.Add(Me.Controls.Find("rtbCard" & i & letter & "5", True)(0))
                    Next
                End If

                ' The test is equality, not at least four. If rows 1, 2, 4 and 5 are mixed and row
                ' 3 is all DodgerBlue, the count is 4 and the jackpot fires. If all five rows are
                ' mixed, the count is 5 and nothing happens.
                If counter = 4 Then
                    ' The loop casts each stored control to RichTextBox, so the named cells must
                    ' be of that type. With four rows there are twenty cells, assuming bingoArr
                    ' holds five letters.
                    For Each rtb As RichTextBox In horizontalArr
                        rtb.BackColor = Color.DodgerBlue
                        ' When row 3 is among the winners, the N3 cell also gets DodgerBlue text.
                        ' That text matches its background and so does not show.
                        If rtb.Name.Contains("N3") Then
                            rtb.ForeColor = Color.DodgerBlue
                        End If
                    Next
                    ' This is set for each card that fires, but it is never cleared here.
                    ' Resetting it is the job of other code.
                    flagJackpot = True
                End If
            End If
        Next
    End Sub
End Class
