' Checks each of ten bingo cards for a completed pattern by reading the colours of named cell
' controls, and marks a win by repainting the pattern cells and raising a form-level flag. Cells
' are located at run time with Controls.Find, using names built as "rtbCard" plus the card number
' plus a column letter from B, I, N, G, O plus a row number. Only cards whose "lblRegisterCard"
' label reads "Card Registered" are examined. A cell counts toward a finished pattern when its
' BackColor is Red or DodgerBlue, and repainting turns every cell of the pattern DodgerBlue.
' WGameJackpot and XGameJackpot set flagJackpot while XGame sets flagBingo, and none of the three
' sets a flag back to False.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The pattern here is the whole B column (B1–B5), the whole O column (O1–O5) and the three
    ''' cells I4, N3 and G4 between them, thirteen cells in all.
    ''' </summary>
    Private Sub WGameJackpot()
        ' Card numbers 1 through 10 are concatenated into control names, so each card needs a
        ' matching label and cell controls on the form. Controls.Find with True searches nested
        ' containers, and ElementAt(0) takes the first match, throwing when the returned array is
        ' empty.
        For card As Integer = 1 To 10 Step +1
            ' Unregistered cards are skipped entirely, even if their cells are coloured. The
            ' comparison is exact, so any other label text, including different casing, counts as
            ' unregistered.
            If Me.Controls.Find("lblRegisterCard" & card, True).ElementAt(0).Text = "Card Registered" Then
                ' When all thirteen cells are already DodgerBlue this branch is empty: the card is
                ' treated as already marked, so nothing is repainted and the flag is not set again
                ' from this card. Because And rather than AndAlso is used, every Find in the
                ' condition runs even after one comparison is already False.
                If Me.Controls.Find("rtbCard" & card & "B1", True).ElementAt(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & card & "B2", True).ElementAt(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & card & "B3", True).ElementAt(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & card & "B4", True).ElementAt(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & card & "B5", True).ElementAt(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & card & "I4", True).ElementAt(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & card & "N3", True).ElementAt(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & card & "G4", True).ElementAt(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & card & "O1", True).ElementAt(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & card & "O2", True).ElementAt(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & card & "O3", True).ElementAt(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & card & "O4", True).ElementAt(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & card & "O5", True).ElementAt(0).BackColor = Color.DodgerBlue Then
                ElseIf (Me.Controls.Find("rtbCard" & card & "B1", True).ElementAt(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & card & "B1", True).ElementAt(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & card & "B2", True).ElementAt(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & card & "B2", True).ElementAt(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & card & "B3", True).ElementAt(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & card & "B3", True).ElementAt(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & card & "B4", True).ElementAt(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & card & "B4", True).ElementAt(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & card & "B5", True).ElementAt(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & card & "B5", True).ElementAt(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & card & "I4", True).ElementAt(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & card & "I4", True).ElementAt(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & card & "N3", True).ElementAt(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & card & "N3", True).ElementAt(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & card & "G4", True).ElementAt(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & card & "G4", True).ElementAt(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & card & "O1", True).ElementAt(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & card & "O1", True).ElementAt(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & card & "O2", True).ElementAt(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & card & "O2", True).ElementAt(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & card & "O3", True).ElementAt(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & card & "O3", True).ElementAt(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & card & "O4", True).ElementAt(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & card & "O4", True).ElementAt(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & card & "O5", True).ElementAt(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & card & "O5", True).ElementAt(0).BackColor = Color.DodgerBlue) Then
                    ' Reaching this line means the first test failed and every cell is Red or
                    ' DodgerBlue, so at least one is Red. Example: B1–B5 Red, O1–O5 Red, I4
                    ' DodgerBlue, N3 Red and G4 Red passes. If any one of the thirteen is another
                    ' colour, such as White, neither branch runs and the card is left as is. Color
                    ' equality compares the named colour as well as its ARGB value, so cells must
                    ' hold Color.Red or Color.DodgerBlue themselves.
                    Me.Controls.Find("rtbCard" & card & "B1", True).ElementAt(0).BackColor = Color.DodgerBlue
                    Me.Controls.Find("rtbCard" & card & "B2", True).ElementAt(0).BackColor = Color.DodgerBlue
                    Me.Controls.Find("rtbCard" & card & "B3", True).ElementAt(0).BackColor = Color.DodgerBlue
                    Me.Controls.Find("rtbCard" & card & "B4", True).ElementAt(0).BackColor = Color.DodgerBlue
                    Me.Controls.Find("rtbCard" & card & "B5", True).ElementAt(0).BackColor = Color.DodgerBlue
                    Me.Controls.Find("rtbCard" & card & "I4", True).ElementAt(0).BackColor = Color.DodgerBlue
                    Me.Controls.Find("rtbCard" & card & "N3", True).ElementAt(0).BackColor = Color.DodgerBlue
                    ' N3 also gets its text colour set to match its new background, so whatever
                    ' text the centre cell holds blends into the fill.
                    Me.Controls.Find("rtbCard" & card & "N3", True).ElementAt(0).ForeColor = Color.DodgerBlue
                    Me.Controls.Find("rtbCard" & card & "G4", True).ElementAt(0).BackColor = Color.DodgerBlue
                    Me.Controls.Find("rtbCard" & card & "O1", True).ElementAt(0).BackColor = Color.DodgerBlue
                    Me.Controls.Find("rtbCard" & card & "O2", True).ElementAt(0).BackColor = Color.DodgerBlue
                    Me.Controls.Find("rtbCard" & card & "O3", True).ElementAt(0).BackColor = Color.DodgerBlue
                    Me.Controls.Find("rtbCard" & card & "O4", True).ElementAt(0).BackColor = Color.DodgerBlue
                    Me.Controls.Find("rtbCard" & card & "O5", True).ElementAt(0).BackColor = Color.DodgerBlue
                    ' flagJackpot is only ever set to True here. A later card in the same loop
                    ' that also completes leaves it True, and every completed card is repainted in
                    ' the same pass.
                    flagJackpot = True
                End If
            End If
        Next
    End Sub

    ''' <summary>
    ''' Checks the same ten cards for the X pattern: both diagonals, B1, I2, N3, G4, O5 and B5, I4,
    ''' N3, G2, O1, nine cells with N3 shared. It follows the same two-branch test as WGameJackpot
    ''' but raises flagBingo instead of flagJackpot.
    ''' </summary>
    Private Sub XGame()
        For card As Integer = 1 To 10 Step +1
            If Me.Controls.Find("lblRegisterCard" & card, True).ElementAt(0).Text = "Card Registered" Then
                ' An X that is already fully DodgerBlue takes this empty branch, so repeated calls
                ' do not re-trigger flagBingo for that card. Cells outside the nine, such as B2 or
                ' N1, are never read, so their colours do not affect the result.
                If Me.Controls.Find("rtbCard" & card & "B1", True).ElementAt(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & card & "B5", True).ElementAt(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & card & "I2", True).ElementAt(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & card & "I4", True).ElementAt(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & card & "N3", True).ElementAt(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & card & "G2", True).ElementAt(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & card & "G4", True).ElementAt(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & card & "O1", True).ElementAt(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & card & "O5", True).ElementAt(0).BackColor = Color.DodgerBlue Then
                ElseIf (Me.Controls.Find("rtbCard" & card & "B1", True).ElementAt(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & card & "B1", True).ElementAt(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & card & "B5", True).ElementAt(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & card & "B5", True).ElementAt(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & card & "I2", True).ElementAt(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & card & "I2", True).ElementAt(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & card & "I4", True).ElementAt(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & card & "I4", True).ElementAt(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & card & "N3", True).ElementAt(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & card & "N3", True).ElementAt(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & card & "G2", True).ElementAt(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & card & "G2", True).ElementAt(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & card & "G4", True).ElementAt(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & card & "G4", True).ElementAt(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & card & "O1", True).ElementAt(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & card & "O1", True).ElementAt(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & card & "O5", True).ElementAt(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & card & "O5", True).ElementAt(0).BackColor = Color.DodgerBlue) Then
                    ' Reached only when all nine cells are Red or DodgerBlue with at least one
                    ' Red. For example, a card whose corners and centre are Red and whose I2, I4,
                    ' G2 and G4 are DodgerBlue passes and is repainted in full.
                    Me.Controls.Find("rtbCard" & card & "B1", True).ElementAt(0).BackColor = Color.DodgerBlue
                    Me.Controls.Find("rtbCard" & card & "B5", True).ElementAt(0).BackColor = Color.DodgerBlue
                    Me.Controls.Find("rtbCard" & card & "I2", True).ElementAt(0).BackColor = Color.DodgerBlue
                    Me.Controls.Find("rtbCard" & card & "I4", True).ElementAt(0).BackColor = Color.DodgerBlue
                    Me.Controls.Find("rtbCard" & card & "N3", True).ElementAt(0).BackColor = Color.DodgerBlue
                    ' As in the W pattern, the centre cell's text colour is set equal to its
                    ' background.
                    Me.Controls.Find("rtbCard" & card & "N3", True).ElementAt(0).ForeColor = Color.DodgerBlue
                    Me.Controls.Find("rtbCard" & card & "G2", True).ElementAt(0).BackColor = Color.DodgerBlue
                    Me.Controls.Find("rtbCard" & card & "G4", True).ElementAt(0).BackColor = Color.DodgerBlue
                    Me.Controls.Find("rtbCard" & card & "O1", True).ElementAt(0).BackColor = Color.DodgerBlue
                    Me.Controls.Find("rtbCard" & card & "O5", True).ElementAt(0).BackColor = Color.DodgerBlue
                    ' flagBingo stays True after this method; nothing here sets it back to False.
                    flagBingo = True
                End If
            End If
        Next
    End Sub

    ''' <summary>
    ''' Performs the identical X-pattern test and repainting as XGame, differing only in setting
    ''' flagJackpot, so the same nine cells can count toward either flag depending on which method
    ''' is called. Because both methods skip a card whose X is already all DodgerBlue, calling one
    ''' after the other on the same card raises only the first method's flag.
    ''' </summary>
    Private Sub XGameJackpot()
        For card As Integer = 1 To 10 Step +1
            If Me.Controls.Find("lblRegisterCard" & card, True).ElementAt(0).Text = "Card Registered" Then
                ' Same empty already-marked branch as in XGame, comparing the same nine cells.
                If Me.Controls.Find("rtbCard" & card & "B1", True).ElementAt(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & card & "B5", True).ElementAt(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & card & "I2", True).ElementAt(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & card & "I4", True).ElementAt(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & card & "N3", True).ElementAt(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & card & "G2", True).ElementAt(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & card & "G4", True).ElementAt(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & card & "O1", True).ElementAt(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & card & "O5", True).ElementAt(0).BackColor = Color.DodgerBlue Then
                ElseIf (Me.Controls.Find("rtbCard" & card & "B1", True).ElementAt(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & card & "B1", True).ElementAt(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & card & "B5", True).ElementAt(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & card & "B5", True).ElementAt(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & card & "I2", True).ElementAt(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & card & "I2", True).ElementAt(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & card & "I4", True).ElementAt(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & card & "I4", True).ElementAt(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & card & "N3", True).ElementAt(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & card & "N3", True).ElementAt(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & card & "G2", True).ElementAt(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & card & "G2", True).ElementAt(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & card & "G4", True).ElementAt(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & card & "G4", True).ElementAt(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & card & "O1", True).ElementAt(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & card & "O1", True).ElementAt(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & card & "O5", True).ElementAt(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & card & "O5", True).ElementAt(0).BackColor = Color.DodgerBlue) Then
                    ' The repainting below must cover the same nine cells tested above. If a cell
                    ' were left out while still Red, the already-marked test would fail on the
                    ' next call and the card would be repainted and flagged again.
                    Me.Controls.Find("rtbCard" & card & "B1", True).ElementAt(0).BackColor = Color.DodgerBlue
                    Me.Controls.Find("rtbCard" & card & "B5", True).ElementAt(0).BackColor = Color.DodgerBlue
                    Me.Controls.Find("rtbCard" & card & "I2", True).ElementAt(0).BackColor = Color.DodgerBlue
                    Me.Controls.Find("rtbCard" & card & "I4", True).ElementAt(0).BackColor = Color.DodgerBlue
                    Me.Controls.Find("rtbCard" & card & "N3", True).ElementAt(0).BackColor = Color.DodgerBlue
                    Me.Controls.Find("rtbCard" & card & "N3", True).ElementAt(0).ForeColor = Color.DodgerBlue
                    Me.Controls.Find("rtbCard" & card & "G2", True).ElementAt(0).BackColor = Color.DodgerBlue
                    Me.Controls.Find("rtbCard" & card & "G4", True).ElementAt(0).BackColor = Color.DodgerBlue
                    Me.Controls.Find("rtbCard" & card & "O1", True).ElementAt(0).BackColor = Color.DodgerBlue
                    Me.Controls.Find("rtbCard" & card & "O5", True).ElementAt(0).BackColor = Color.DodgerBlue
                    ' Sets flagJackpot, the same field WGameJackpot sets, so after either method
                    ' runs the flag alone does not tell which pattern completed.
                    flagJackpot = True
                End If
            End If
        Next
    End Sub

End Class
