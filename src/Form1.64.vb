' Bingo-pattern checks for ten cards, each a nine-cell shape, run only for cards whose
' registration label reads "Card Registered". Every check reads the cells' BackColor through
' Controls.Find by building names from card number, column letter and row digit. A shape whose
' cells are all Red or DodgerBlue is repainted entirely DodgerBlue and raises a shared form flag
' (flagJackpot or flagBingo). A shape that is already wholly DodgerBlue is skipped, so the same
' win is not flagged again on later calls. TwistedSevenJackpot runs the four rotations of the
' seven shape in turn, and the flags are only set here, never cleared.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Left seven: the whole B column (B1 to B5) plus the diagonal I2, N3, G4, O5, with B1 shared
    ''' between them, giving nine cells.
    ''' </summary>
    Private Sub TwistedSevenLeftJackpot()
        ' Cards are numbered 1 to 10, so the built names run from "rtbCard1B1" to "rtbCard10O5".
        ' Controls.Find with 1 (True) searches nested containers, and (0) throws if no control has
        ' that name, so each name must exist on the form.
        For c = 1 To 10
            ' Cards whose label text differs in any way, including blank, are not checked at all,
            ' even if their cells are coloured.
            If Controls.Find("lblRegisterCard" & c, 1)(0).Text = "Card Registered" Then
                ' Already-won test: if all nine cells are DodgerBlue, the card has been awarded
                ' this shape before. Skipping it stops flagJackpot being set again on every later
                ' call. And does not short-circuit, so every lookup runs even after one comparison
                ' fails.
                If (Controls.Find("rtbCard" & c & "B1", 1)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" & c & "B2", 1)(0).BackColor = Color.DodgerBlue And _
                    Controls.Find("rtbCard" & c & "B3", 1)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" & c & "B4", 1)(0).BackColor = Color.DodgerBlue And _
                    Controls.Find("rtbCard" & c & "B5", 1)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" & c & "I2", 1)(0).BackColor = Color.DodgerBlue And _
                    Controls.Find("rtbCard" & c & "N3", 1)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" & c & "G4", 1)(0).BackColor = Color.DodgerBlue And _
                    Controls.Find("rtbCard" & c & "O5", 1)(0).BackColor = Color.DodgerBlue) Then
                    ' Jumps to the Next at the Reset label, acting as Continue For for this card.
                    GoTo Reset
                ElseIf ((Controls.Find("rtbCard" & c & "B1", 1)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & c & "B1", 1)(0).BackColor = Color.DodgerBlue) And _
                       (Controls.Find("rtbCard" & c & "B2", 1)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & c & "B2", 1)(0).BackColor = Color.DodgerBlue) And _
                       (Controls.Find("rtbCard" & c & "B3", 1)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & c & "B3", 1)(0).BackColor = Color.DodgerBlue) And _
                       (Controls.Find("rtbCard" & c & "B4", 1)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & c & "B4", 1)(0).BackColor = Color.DodgerBlue) And _
                       (Controls.Find("rtbCard" & c & "B5", 1)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & c & "B5", 1)(0).BackColor = Color.DodgerBlue) And _
                       (Controls.Find("rtbCard" & c & "I2", 1)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & c & "I2", 1)(0).BackColor = Color.DodgerBlue) And _
                       (Controls.Find("rtbCard" & c & "N3", 1)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & c & "N3", 1)(0).BackColor = Color.DodgerBlue) And _
                       (Controls.Find("rtbCard" & c & "G4", 1)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & c & "G4", 1)(0).BackColor = Color.DodgerBlue) And _
                       (Controls.Find("rtbCard" & c & "O5", 1)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & c & "O5", 1)(0).BackColor = Color.DodgerBlue)) Then
                    ' Reached when each cell is Red or DodgerBlue but at least one is still Red.
                    ' Example: card 3 with B1 to B5, I2, G4 and O5 Red and N3 already DodgerBlue
                    ' fails the first test and passes this one. All nine cells turn DodgerBlue,
                    ' and on the next call the first test skips card 3.
                    Controls.Find("rtbCard" & c & "B1", 1)(0).BackColor = Color.DodgerBlue
                    Controls.Find("rtbCard" & c & "B2", 1)(0).BackColor = Color.DodgerBlue
                    Controls.Find("rtbCard" & c & "B3", 1)(0).BackColor = Color.DodgerBlue
                    Controls.Find("rtbCard" & c & "B4", 1)(0).BackColor = Color.DodgerBlue
                    Controls.Find("rtbCard" & c & "B5", 1)(0).BackColor = Color.DodgerBlue
                    Controls.Find("rtbCard" & c & "I2", 1)(0).BackColor = Color.DodgerBlue
                    Controls.Find("rtbCard" & c & "N3", 1)(0).BackColor = Color.DodgerBlue
                    ' N3 also gets a DodgerBlue ForeColor, so its text is drawn in the same colour
                    ' as its background.
                    Controls.Find("rtbCard" & c & "N3", 1)(0).ForeColor = Color.DodgerBlue
                    Controls.Find("rtbCard" & c & "G4", 1)(0).BackColor = Color.DodgerBlue
                    Controls.Find("rtbCard" & c & "O5", 1)(0).BackColor = Color.DodgerBlue
                    ' Only set True here, so it stays True until other code clears it, and several
                    ' cards matching in one pass still leave a single True.
                    flagJackpot = True
                End If
            End If
Reset:
        Next
    End Sub

    ''' <summary>
    ''' Bottom seven: row 5 (B5, I5, N5, G5, O5) plus the anti-diagonal O1, G2, N3, I4, with the
    ''' corner B5 shared, giving nine cells.
    ''' </summary>
    Private Sub TwistedSevenBottomJackpot()
        For c = 1 To 10
            ' The same registration gate as the other checks. A card is checked only when its
            ' lblRegisterCard label text is exactly "Card Registered".
            If Controls.Find("lblRegisterCard" & c, 1)(0).Text = "Card Registered" Then
                ' Color equality in System.Drawing also compares whether a colour is a named known
                ' colour. A cell painted with an ARGB value equal to DodgerBlue's, but not with
                ' Color.DodgerBlue, does not match either here or in the Red/DodgerBlue test.
                If (Controls.Find("rtbCard" & c & "B5", 1)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" & c & "I4", 1)(0).BackColor = Color.DodgerBlue And _
                    Controls.Find("rtbCard" & c & "I5", 1)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" & c & "N3", 1)(0).BackColor = Color.DodgerBlue And _
                    Controls.Find("rtbCard" & c & "N5", 1)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" & c & "G2", 1)(0).BackColor = Color.DodgerBlue And _
                    Controls.Find("rtbCard" & c & "G5", 1)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" & c & "O1", 1)(0).BackColor = Color.DodgerBlue And _
                    Controls.Find("rtbCard" & c & "O5", 1)(0).BackColor = Color.DodgerBlue) Then
                    ' Skips a card whose bottom seven is already wholly DodgerBlue, so the win is
                    ' not flagged twice.
                    GoTo Reset
                ElseIf ((Controls.Find("rtbCard" & c & "B5", 1)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & c & "B5", 1)(0).BackColor = Color.DodgerBlue) And _
                       (Controls.Find("rtbCard" & c & "I4", 1)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & c & "I4", 1)(0).BackColor = Color.DodgerBlue) And _
                       (Controls.Find("rtbCard" & c & "I5", 1)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & c & "I5", 1)(0).BackColor = Color.DodgerBlue) And _
                       (Controls.Find("rtbCard" & c & "N3", 1)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & c & "N3", 1)(0).BackColor = Color.DodgerBlue) And _
                       (Controls.Find("rtbCard" & c & "N5", 1)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & c & "N5", 1)(0).BackColor = Color.DodgerBlue) And _
                       (Controls.Find("rtbCard" & c & "G2", 1)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & c & "G2", 1)(0).BackColor = Color.DodgerBlue) And _
                       (Controls.Find("rtbCard" & c & "G5", 1)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & c & "G5", 1)(0).BackColor = Color.DodgerBlue) And _
                       (Controls.Find("rtbCard" & c & "O1", 1)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & c & "O1", 1)(0).BackColor = Color.DodgerBlue) And _
                       (Controls.Find("rtbCard" & c & "O5", 1)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & c & "O5", 1)(0).BackColor = Color.DodgerBlue)) Then
                    ' DodgerBlue counts as marked in the ElseIf test. Cells already painted by
                    ' another shape, such as N3 from the left seven, do not stop this shape from
                    ' matching.
                    Controls.Find("rtbCard" & c & "B5", 1)(0).BackColor = Color.DodgerBlue
                    Controls.Find("rtbCard" & c & "I4", 1)(0).BackColor = Color.DodgerBlue
                    Controls.Find("rtbCard" & c & "I5", 1)(0).BackColor = Color.DodgerBlue
                    Controls.Find("rtbCard" & c & "N3", 1)(0).BackColor = Color.DodgerBlue
                    ' Hides N3's text by matching its ForeColor to the new BackColor, as every
                    ' shape here does because N3 is in all of them.
                    Controls.Find("rtbCard" & c & "N3", 1)(0).ForeColor = Color.DodgerBlue
                    Controls.Find("rtbCard" & c & "N5", 1)(0).BackColor = Color.DodgerBlue
                    Controls.Find("rtbCard" & c & "G2", 1)(0).BackColor = Color.DodgerBlue
                    Controls.Find("rtbCard" & c & "G5", 1)(0).BackColor = Color.DodgerBlue
                    Controls.Find("rtbCard" & c & "O1", 1)(0).BackColor = Color.DodgerBlue
                    Controls.Find("rtbCard" & c & "O5", 1)(0).BackColor = Color.DodgerBlue
                    ' Sets the same flagJackpot as the other seven rotations, so callers cannot
                    ' tell from it which rotation or card matched.
                    flagJackpot = True
                End If
            End If
Reset:
        Next
    End Sub

    ''' <summary>
    ''' Right seven: the whole O column (O1 to O5) plus the diagonal B1, I2, N3, G4, with O5 shared,
    ''' giving nine cells.
    ''' </summary>
    Private Sub TwistedSevenRightJackpot()
        For c = 1 To 10
            If Controls.Find("lblRegisterCard" & c, 1)(0).Text = "Card Registered" Then
                ' Skips the card when all nine cells are already DodgerBlue, in the same way as
                ' the other rotations.
                If (Controls.Find("rtbCard" & c & "B1", 1)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" & c & "I2", 1)(0).BackColor = Color.DodgerBlue And _
                    Controls.Find("rtbCard" & c & "N3", 1)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" & c & "G4", 1)(0).BackColor = Color.DodgerBlue And _
                    Controls.Find("rtbCard" & c & "O1", 1)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" & c & "O2", 1)(0).BackColor = Color.DodgerBlue And _
                    Controls.Find("rtbCard" & c & "O3", 1)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" & c & "O4", 1)(0).BackColor = Color.DodgerBlue And _
                    Controls.Find("rtbCard" & c & "O5", 1)(0).BackColor = Color.DodgerBlue) Then
                    GoTo Reset
                ElseIf ((Controls.Find("rtbCard" & c & "B1", 1)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & c & "B1", 1)(0).BackColor = Color.DodgerBlue) And _
                       (Controls.Find("rtbCard" & c & "I2", 1)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & c & "I2", 1)(0).BackColor = Color.DodgerBlue) And _
                       (Controls.Find("rtbCard" & c & "N3", 1)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & c & "N3", 1)(0).BackColor = Color.DodgerBlue) And _
                       (Controls.Find("rtbCard" & c & "G4", 1)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & c & "G4", 1)(0).BackColor = Color.DodgerBlue) And _
                       (Controls.Find("rtbCard" & c & "O1", 1)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & c & "O1", 1)(0).BackColor = Color.DodgerBlue) And _
                       (Controls.Find("rtbCard" & c & "O2", 1)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & c & "O2", 1)(0).BackColor = Color.DodgerBlue) And _
                       (Controls.Find("rtbCard" & c & "O3", 1)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & c & "O3", 1)(0).BackColor = Color.DodgerBlue) And _
                       (Controls.Find("rtbCard" & c & "O4", 1)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & c & "O4", 1)(0).BackColor = Color.DodgerBlue) And _
                       (Controls.Find("rtbCard" & c & "O5", 1)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & c & "O5", 1)(0).BackColor = Color.DodgerBlue)) Then
                    ' Each cell was Red or DodgerBlue with at least one Red, so the shape is
                    ' completed and repainted.
                    Controls.Find("rtbCard" & c & "B1", 1)(0).BackColor = Color.DodgerBlue
                    Controls.Find("rtbCard" & c & "I2", 1)(0).BackColor = Color.DodgerBlue
                    Controls.Find("rtbCard" & c & "N3", 1)(0).BackColor = Color.DodgerBlue
                    Controls.Find("rtbCard" & c & "N3", 1)(0).ForeColor = Color.DodgerBlue
                    Controls.Find("rtbCard" & c & "G4", 1)(0).BackColor = Color.DodgerBlue
                    Controls.Find("rtbCard" & c & "O1", 1)(0).BackColor = Color.DodgerBlue
                    Controls.Find("rtbCard" & c & "O2", 1)(0).BackColor = Color.DodgerBlue
                    Controls.Find("rtbCard" & c & "O3", 1)(0).BackColor = Color.DodgerBlue
                    Controls.Find("rtbCard" & c & "O4", 1)(0).BackColor = Color.DodgerBlue
                    Controls.Find("rtbCard" & c & "O5", 1)(0).BackColor = Color.DodgerBlue
                    ' Raised for any registered card whose right seven completes during this pass.
                    flagJackpot = True
                End If
            End If
Reset:
        Next
    End Sub

    ''' <summary>
    ''' Runs the four rotations in turn, each scanning all ten cards on its own, so one card can
    ''' complete more than one rotation in a single call. A rotation runs after earlier ones have
    ''' painted shared cells DodgerBlue. If that painting leaves all of its own cells DodgerBlue, it
    ''' is treated as already won and skipped rather than flagged.
    ''' </summary>
    Private Sub TwistedSevenJackpot()
        TwistedSevenTopJackpot()
        TwistedSevenLeftJackpot()
        TwistedSevenBottomJackpot()
        TwistedSevenRightJackpot()
    End Sub

    ''' <summary>
    ''' T shape: the whole top row (B1, I1, N1, G1, O1) plus the N column down to N5, with N1
    ''' shared, giving nine cells. Unlike the seven checks, a match sets flagBingo instead of
    ''' flagJackpot.
    ''' </summary>
    Private Sub TwistedTTop()
        For c = 1 To 10
            If Controls.Find("lblRegisterCard" & c, 1)(0).Text = "Card Registered" Then
                ' Already-won test for the T. All nine cells being DodgerBlue skips the card, even
                ' when another shape painted them, such as the top row from some other pattern.
                If (Controls.Find("rtbCard" & c & "B1", 1)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" & c & "I1", 1)(0).BackColor = Color.DodgerBlue And _
                    Controls.Find("rtbCard" & c & "N1", 1)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" & c & "N2", 1)(0).BackColor = Color.DodgerBlue And _
                    Controls.Find("rtbCard" & c & "N3", 1)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" & c & "N4", 1)(0).BackColor = Color.DodgerBlue And _
                    Controls.Find("rtbCard" & c & "N5", 1)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" & c & "G1", 1)(0).BackColor = Color.DodgerBlue And _
                    Controls.Find("rtbCard" & c & "O1", 1)(0).BackColor = Color.DodgerBlue) Then
                    GoTo Reset
                ElseIf ((Controls.Find("rtbCard" & c & "B1", 1)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & c & "B1", 1)(0).BackColor = Color.DodgerBlue) And _
                       (Controls.Find("rtbCard" & c & "I1", 1)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & c & "I1", 1)(0).BackColor = Color.DodgerBlue) And _
                       (Controls.Find("rtbCard" & c & "N1", 1)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & c & "N1", 1)(0).BackColor = Color.DodgerBlue) And _
                       (Controls.Find("rtbCard" & c & "N2", 1)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & c & "N2", 1)(0).BackColor = Color.DodgerBlue) And _
                       (Controls.Find("rtbCard" & c & "N3", 1)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & c & "N3", 1)(0).BackColor = Color.DodgerBlue) And _
                       (Controls.Find("rtbCard" & c & "N4", 1)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & c & "N4", 1)(0).BackColor = Color.DodgerBlue) And _
                       (Controls.Find("rtbCard" & c & "N5", 1)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & c & "N5", 1)(0).BackColor = Color.DodgerBlue) And _
                       (Controls.Find("rtbCard" & c & "G1", 1)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & c & "G1", 1)(0).BackColor = Color.DodgerBlue) And _
                       (Controls.Find("rtbCard" & c & "O1", 1)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & c & "O1", 1)(0).BackColor = Color.DodgerBlue)) Then
                    ' Completing the T paints the whole shape DodgerBlue, which counts as marked
                    ' for any later check that shares these cells.
                    Controls.Find("rtbCard" & c & "B1", 1)(0).BackColor = Color.DodgerBlue
                    Controls.Find("rtbCard" & c & "I1", 1)(0).BackColor = Color.DodgerBlue
                    Controls.Find("rtbCard" & c & "N1", 1)(0).BackColor = Color.DodgerBlue
                    Controls.Find("rtbCard" & c & "N2", 1)(0).BackColor = Color.DodgerBlue
                    Controls.Find("rtbCard" & c & "N3", 1)(0).BackColor = Color.DodgerBlue
                    Controls.Find("rtbCard" & c & "N3", 1)(0).ForeColor = Color.DodgerBlue
                    Controls.Find("rtbCard" & c & "N4", 1)(0).BackColor = Color.DodgerBlue
                    Controls.Find("rtbCard" & c & "N5", 1)(0).BackColor = Color.DodgerBlue
                    Controls.Find("rtbCard" & c & "G1", 1)(0).BackColor = Color.DodgerBlue
                    Controls.Find("rtbCard" & c & "O1", 1)(0).BackColor = Color.DodgerBlue
                    ' Sets flagBingo and leaves flagJackpot untouched, so a T win and a seven win
                    ' raise separate flags.
                    flagBingo = True
                End If
            End If
Reset:
        Next
    End Sub


End Class
