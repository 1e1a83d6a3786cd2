' Pattern checks for up to ten bingo cards: each routine looks at a fixed set of named cells on
' every card whose label reads "Card Registered" and, when every cell in the set is Red or
' DodgerBlue but not yet all DodgerBlue, repaints the set DodgerBlue and sets a shared flag. The
' ordinary routines set flagBingo and the Jackpot ones set flagJackpot. Those flags are only ever
' set to True here, so a caller must clear them before a check to tell whether that check found a
' new match. Cells are found by name as "rtbCard" & card number & cell id, searching nested
' containers too. The repaint is what lets a later pass skip a card that has already matched.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Tests the 13-cell set B1–B5, I4, I5, N3, N5, G2, G5, O1, O5 on each registered card and sets
    ''' flagBingo on a new match.
    ''' </summary>
    Private Sub CupidsArrowBL()
        ' Card numbers 1 to 10 are built into the control names, so every label
        ' "lblRegisterCard1".."10" and every named cell on those cards must exist; Find(...)(0)
        ' throws on an empty result.
        For i = 1 To 10
            ' Unregistered cards are skipped entirely, whatever their cell colors are.
            If Controls.Find("lblRegisterCard" & i, True)(0).Text = "Card Registered" Then
                ' A card whose 13 cells are already all DodgerBlue has been reported before. The
                ' ElseIf below would accept it too, because DodgerBlue counts as marked there, so
                ' without this branch the same card would raise the flag on every call. VB's And
                ' does not short-circuit, so all 13 lookups run even after one fails.
                If Controls.Find("rtbCard" & i & "B1", True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" & i & "B2", True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" & i & "B3", True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" & i & "B4", True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" & i & "B5", True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" & i & "I4", True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" & i & "I5", True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" & i & "N3", True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" & i & "N5", True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" & i & "G2", True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" & i & "G5", True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" & i & "O1", True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" & i & "O5", True)(0).BackColor = Color.DodgerBlue Then
                    ' Moves on to the next card without touching colors or the flag.
                    Continue For
                ElseIf (Controls.Find("rtbCard" & i & "B1", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & i & "B1", True)(0).BackColor = Color.DodgerBlue) And (Controls.Find("rtbCard" & i & "B2", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & i & "B2", True)(0).BackColor = Color.DodgerBlue) And (Controls.Find("rtbCard" & i & "B3", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & i & "B3", True)(0).BackColor = Color.DodgerBlue) And (Controls.Find("rtbCard" & i & "B4", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & i & "B4", True)(0).BackColor = Color.DodgerBlue) And (Controls.Find("rtbCard" & i & "B5", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & i & "B5", True)(0).BackColor = Color.DodgerBlue) And (Controls.Find("rtbCard" & i & "N3", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & i & "N3", True)(0).BackColor = Color.DodgerBlue) And (Controls.Find("rtbCard" & i & "N5", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & i & "N5", True)(0).BackColor = Color.DodgerBlue) And (Controls.Find("rtbCard" & i & "I4", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & i & "I4", True)(0).BackColor = Color.DodgerBlue) And (Controls.Find("rtbCard" & i & "I5", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & i & "I5", True)(0).BackColor = Color.DodgerBlue) And (Controls.Find("rtbCard" & i & "G2", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & i & "G2", True)(0).BackColor = Color.DodgerBlue) And (Controls.Find("rtbCard" & i & "G5", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & i & "G5", True)(0).BackColor = Color.DodgerBlue) And (Controls.Find("rtbCard" & i & "O1", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & i & "O1", True)(0).BackColor = Color.DodgerBlue) And (Controls.Find("rtbCard" & i & "O5", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & i & "O5", True)(0).BackColor = Color.DodgerBlue) Then
                    ' Reached only when each of the 13 cells is Red or DodgerBlue and at least one
                    ' is not DodgerBlue. Example: 12 cells Red and O5 DodgerBlue from an earlier
                    ' pattern gives a match, and all 13 become DodgerBlue; if G5 still has any
                    ' other color, nothing on that card changes.
                    Controls.Find("rtbCard" & i & "B1", True)(0).BackColor = Color.DodgerBlue
                    Controls.Find("rtbCard" & i & "B2", True)(0).BackColor = Color.DodgerBlue
                    Controls.Find("rtbCard" & i & "B3", True)(0).BackColor = Color.DodgerBlue
                    Controls.Find("rtbCard" & i & "B4", True)(0).BackColor = Color.DodgerBlue
                    Controls.Find("rtbCard" & i & "B5", True)(0).BackColor = Color.DodgerBlue
                    ' N3 is the only cell whose ForeColor is also set, matching it to its
                    ' background so any text in it no longer shows against the fill.
                    Controls.Find("rtbCard" & i & "N3", True)(0).BackColor = Color.DodgerBlue : Controls.Find("rtbCard" & i & "N3", True)(0).ForeColor = Color.DodgerBlue
                    Controls.Find("rtbCard" & i & "I4", True)(0).BackColor = Color.DodgerBlue
                    Controls.Find("rtbCard" & i & "I5", True)(0).BackColor = Color.DodgerBlue
                    Controls.Find("rtbCard" & i & "N5", True)(0).BackColor = Color.DodgerBlue
                    Controls.Find("rtbCard" & i & "G2", True)(0).BackColor = Color.DodgerBlue
                    Controls.Find("rtbCard" & i & "G5", True)(0).BackColor = Color.DodgerBlue
                    Controls.Find("rtbCard" & i & "O1", True)(0).BackColor = Color.DodgerBlue
                    Controls.Find("rtbCard" & i & "O5", True)(0).BackColor = Color.DodgerBlue
                    ' Set once per matching card, but several cards in one pass just leave it
                    ' True; nothing here records which card matched.
                    flagBingo = True
                End If
            End If
        Next
    End Sub
    ''' <summary>
    ''' Same 13-cell test and repaint as CupidsArrowBL, but a new match sets flagJackpot instead of
    ''' flagBingo. Because both paint the same cells DodgerBlue, a card matched by one of them is
    ''' skipped by the other afterwards.
    ''' </summary>
    Private Sub CupidsArrowBLJackpot()
        For i = 1 To 10
            If Controls.Find("lblRegisterCard" & i, True)(0).Text = "Card Registered" Then
                ' As in CupidsArrowBL, an all-DodgerBlue set counts as already reported and is
                ' skipped, so flagJackpot only reflects cards that newly complete the set.
                If Controls.Find("rtbCard" & i & "B1", True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" & i & "B2", True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" & i & "B3", True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" & i & "B4", True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" & i & "B5", True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" & i & "I4", True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" & i & "I5", True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" & i & "N3", True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" & i & "N5", True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" & i & "G2", True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" & i & "G5", True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" & i & "O1", True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" & i & "O5", True)(0).BackColor = Color.DodgerBlue Then
                    ' Skips to the next card; the flag stays as it was.
                    Continue For
                ElseIf (Controls.Find("rtbCard" & i & "B1", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & i & "B1", True)(0).BackColor = Color.DodgerBlue) And (Controls.Find("rtbCard" & i & "B2", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & i & "B2", True)(0).BackColor = Color.DodgerBlue) And (Controls.Find("rtbCard" & i & "B3", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & i & "B3", True)(0).BackColor = Color.DodgerBlue) And (Controls.Find("rtbCard" & i & "B4", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & i & "B4", True)(0).BackColor = Color.DodgerBlue) And (Controls.Find("rtbCard" & i & "B5", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & i & "B5", True)(0).BackColor = Color.DodgerBlue) And (Controls.Find("rtbCard" & i & "N3", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & i & "N3", True)(0).BackColor = Color.DodgerBlue) And (Controls.Find("rtbCard" & i & "N5", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & i & "N5", True)(0).BackColor = Color.DodgerBlue) And (Controls.Find("rtbCard" & i & "I4", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & i & "I4", True)(0).BackColor = Color.DodgerBlue) And (Controls.Find("rtbCard" & i & "I5", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & i & "I5", True)(0).BackColor = Color.DodgerBlue) And (Controls.Find("rtbCard" & i & "G2", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & i & "G2", True)(0).BackColor = Color.DodgerBlue) And (Controls.Find("rtbCard" & i & "G5", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & i & "G5", True)(0).BackColor = Color.DodgerBlue) And (Controls.Find("rtbCard" & i & "O1", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & i & "O1", True)(0).BackColor = Color.DodgerBlue) And (Controls.Find("rtbCard" & i & "O5", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & i & "O5", True)(0).BackColor = Color.DodgerBlue) Then
                    ' Every cell of the set becomes DodgerBlue, so the first branch catches this
                    ' card on any later call.
                    Controls.Find("rtbCard" & i & "B1", True)(0).BackColor = Color.DodgerBlue
                    Controls.Find("rtbCard" & i & "B2", True)(0).BackColor = Color.DodgerBlue
                    Controls.Find("rtbCard" & i & "B3", True)(0).BackColor = Color.DodgerBlue
                    Controls.Find("rtbCard" & i & "B4", True)(0).BackColor = Color.DodgerBlue
                    Controls.Find("rtbCard" & i & "B5", True)(0).BackColor = Color.DodgerBlue
                    ' N3 gets a DodgerBlue ForeColor as well as BackColor, hiding its text as in
                    ' the other routines.
                    Controls.Find("rtbCard" & i & "N3", True)(0).BackColor = Color.DodgerBlue : Controls.Find("rtbCard" & i & "N3", True)(0).ForeColor = Color.DodgerBlue
                    Controls.Find("rtbCard" & i & "I4", True)(0).BackColor = Color.DodgerBlue
                    Controls.Find("rtbCard" & i & "I5", True)(0).BackColor = Color.DodgerBlue
                    Controls.Find("rtbCard" & i & "N5", True)(0).BackColor = Color.DodgerBlue
                    Controls.Find("rtbCard" & i & "G2", True)(0).BackColor = Color.DodgerBlue
                    Controls.Find("rtbCard" & i & "G5", True)(0).BackColor = Color.DodgerBlue
                    Controls.Find("rtbCard" & i & "O1", True)(0).BackColor = Color.DodgerBlue
                    Controls.Find("rtbCard" & i & "O5", True)(0).BackColor = Color.DodgerBlue
                    ' Only set, never cleared here; the caller reads and resets it.
                    flagJackpot = True
                End If
            End If
        Next
    End Sub
    ''' <summary>
    ''' Runs the four corner checks in a fixed order, each of which may set flagBingo. Cells painted
    ''' DodgerBlue by an earlier check still count as marked in a later one, so one card can match
    ''' more than one corner in a single call.
    ''' </summary>
    Private Sub CupidsArrow()
        ' TL, TR and BR are called here and follow the same test-and-repaint flow as BL.
        CupidsArrowTL()
        CupidsArrowTR()
        CupidsArrowBR()
        CupidsArrowBL()
    End Sub
    ''' <summary>
    ''' Jackpot counterpart of CupidsArrow: the same four corners in the same order, feeding
    ''' flagJackpot instead of flagBingo.
    ''' </summary>
    Private Sub CupidsArrowJackpot()
        CupidsArrowTLJackpot()
        CupidsArrowTRJackpot()
        CupidsArrowBRJackpot()
        CupidsArrowBLJackpot()
    End Sub
    ''' <summary>
    ''' Applies the same test-and-repaint flow to a 9-cell set, B1, B5, I1, I4, N1, N3, G1, G2 and
    ''' O1, and raises flagBingo on a new match.
    ''' </summary>
    Private Sub TwistedSevenTop()
        ' Loops over the same ten card numbers and relies on the same named labels and cells
        ' existing as the routines above.
        For i = 1 To 10
            If Controls.Find("lblRegisterCard" & i, True)(0).Text = "Card Registered" Then
                ' All nine cells already DodgerBlue means this set was reported earlier, so the
                ' card is skipped rather than flagged again. The set shares N3, I4 and G2 with the
                ' CupidsArrow sets, so a blue cell left by those patterns counts here as marked.
                If Controls.Find("rtbCard" & i & "B1", True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" & i & "B5", True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" & i & "I1", True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" & i & "I4", True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" & i & "N1", True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" & i & "N3", True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" & i & "G1", True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" & i & "G2", True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" & i & "O1", True)(0).BackColor = Color.DodgerBlue Then
                    Continue For
                ElseIf (Controls.Find("rtbCard" & i & "B1", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & i & "B1", True)(0).BackColor = Color.DodgerBlue) And (Controls.Find("rtbCard" & i & "B5", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & i & "B5", True)(0).BackColor = Color.DodgerBlue) And (Controls.Find("rtbCard" & i & "I1", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & i & "I1", True)(0).BackColor = Color.DodgerBlue) And (Controls.Find("rtbCard" & i & "I4", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & i & "I4", True)(0).BackColor = Color.DodgerBlue) And (Controls.Find("rtbCard" & i & "N1", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & i & "N1", True)(0).BackColor = Color.DodgerBlue) And (Controls.Find("rtbCard" & i & "N3", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & i & "N3", True)(0).BackColor = Color.DodgerBlue) And (Controls.Find("rtbCard" & i & "G1", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & i & "G1", True)(0).BackColor = Color.DodgerBlue) And (Controls.Find("rtbCard" & i & "G2", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & i & "G2", True)(0).BackColor = Color.DodgerBlue) And (Controls.Find("rtbCard" & i & "O1", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & i & "O1", True)(0).BackColor = Color.DodgerBlue) Then
                    ' Reached when all nine cells are Red or DodgerBlue with at least one not yet
                    ' DodgerBlue. For example, eight Red cells and N3 already blue give a match,
                    ' and all nine are then painted DodgerBlue.
                    Controls.Find("rtbCard" & i & "B1", True)(0).BackColor = Color.DodgerBlue
                    Controls.Find("rtbCard" & i & "B5", True)(0).BackColor = Color.DodgerBlue
                    Controls.Find("rtbCard" & i & "I1", True)(0).BackColor = Color.DodgerBlue
                    Controls.Find("rtbCard" & i & "I4", True)(0).BackColor = Color.DodgerBlue
                    Controls.Find("rtbCard" & i & "N1", True)(0).BackColor = Color.DodgerBlue
                    ' N3 again gets its ForeColor set to its fill color along with the background.
                    Controls.Find("rtbCard" & i & "N3", True)(0).BackColor = Color.DodgerBlue : Controls.Find("rtbCard" & i & "N3", True)(0).ForeColor = Color.DodgerBlue
                    Controls.Find("rtbCard" & i & "G1", True)(0).BackColor = Color.DodgerBlue
                    Controls.Find("rtbCard" & i & "G2", True)(0).BackColor = Color.DodgerBlue
                    Controls.Find("rtbCard" & i & "O1", True)(0).BackColor = Color.DodgerBlue
                    ' This pattern reports through flagBingo, the same flag as the CupidsArrow
                    ' routines, so a True value does not show which pattern or card matched.
                    flagBingo = True
                End If
            End If
        Next
    End Sub
End Class
