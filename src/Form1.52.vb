' Checks bingo cards for two fixed square patterns and, where a pattern is complete, turns its
' squares into the finished colour and raises a flag. The form encodes a square's state only in
' its BackColor: Red and DodgerBlue are the two colours the checks accept, and DodgerBlue is the
' one the matched pattern ends in. Each method walks cards 1 to 10, skips any card whose
' registration label does not read "Card Registered", and builds control names such as
' "rtbCard3B1" to reach a card's squares. The methods share no local state; they talk to the rest
' of the form only through the square colours they read and write and the flagJackpot or flagBingo
' field they set.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Tests the fifteen squares B1, B5, I1, I2, I4, I5, N1, N3, N5, G1, G2, G4, G5, O1 and O5 on
    ''' every registered card. Each card ends up in one of three cases: every square is already
    ''' DodgerBlue, so nothing changes; every square is Red or DodgerBlue with at least one Red, so
    ''' the pattern is completed; or some square has another colour, so nothing changes.
    ''' </summary>
    Private Sub HourglassGameJackpot()

        Dim columnCounter As Integer

        ' columnCounter holds the card number, not a grid column, and is joined into every control
        ' name below, so cards must be named 1 to 10 with no gaps.
        For columnCounter = 1 To 10

            ' Controls.Find searches child containers too because of True, and indexing (0) throws
            ' IndexOutOfRangeException if no control carries that name, so every label and square
            ' named here must exist on the form.
            If Controls.Find("lblRegisterCard" & columnCounter, True)(0).Text = "Card Registered" Then

                ' This branch is empty on purpose: a card whose pattern is already all DodgerBlue
                ' was handled on an earlier pass. Without it the ElseIf below would match that
                ' card again, because DodgerBlue also satisfies it, and flagJackpot would be set
                ' again for the same card. VB's And and Or do not short-circuit, so every Find
                ' call in the condition runs even after one test fails.
                If Controls.Find("rtbCard" & columnCounter & "B1", True)(0).BackColor = Color.DodgerBlue And
                    Controls.Find("rtbCard" & columnCounter & "B5", True)(0).BackColor = Color.DodgerBlue And
                    Controls.Find("rtbCard" & columnCounter & "I1", True)(0).BackColor = Color.DodgerBlue And
                    Controls.Find("rtbCard" & columnCounter & "I2", True)(0).BackColor = Color.DodgerBlue And
                    Controls.Find("rtbCard" & columnCounter & "I4", True)(0).BackColor = Color.DodgerBlue And
                    Controls.Find("rtbCard" & columnCounter & "I5", True)(0).BackColor = Color.DodgerBlue And
                    Controls.Find("rtbCard" & columnCounter & "N1", True)(0).BackColor = Color.DodgerBlue And
                    Controls.Find("rtbCard" & columnCounter & "N3", True)(0).BackColor = Color.DodgerBlue And
                    Controls.Find("rtbCard" & columnCounter & "N5", True)(0).BackColor = Color.DodgerBlue And
                    Controls.Find("rtbCard" & columnCounter & "G1", True)(0).BackColor = Color.DodgerBlue And
                    Controls.Find("rtbCard" & columnCounter & "G2", True)(0).BackColor = Color.DodgerBlue And
                    Controls.Find("rtbCard" & columnCounter & "G4", True)(0).BackColor = Color.DodgerBlue And
                    Controls.Find("rtbCard" & columnCounter & "G5", True)(0).BackColor = Color.DodgerBlue And
                    Controls.Find("rtbCard" & columnCounter & "O1", True)(0).BackColor = Color.DodgerBlue And
                    Controls.Find("rtbCard" & columnCounter & "O5", True)(0).BackColor = Color.DodgerBlue Then

                ElseIf (Controls.Find("rtbCard" & columnCounter & "B1", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & columnCounter & "B1", True)(0).BackColor = Color.DodgerBlue) And
                    (Controls.Find("rtbCard" & columnCounter & "B5", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & columnCounter & "B5", True)(0).BackColor = Color.DodgerBlue) And
                    (Controls.Find("rtbCard" & columnCounter & "I1", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & columnCounter & "I1", True)(0).BackColor = Color.DodgerBlue) And
                    (Controls.Find("rtbCard" & columnCounter & "I2", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & columnCounter & "I2", True)(0).BackColor = Color.DodgerBlue) And
                    (Controls.Find("rtbCard" & columnCounter & "I4", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & columnCounter & "I4", True)(0).BackColor = Color.DodgerBlue) And
                    (Controls.Find("rtbCard" & columnCounter & "I5", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & columnCounter & "I5", True)(0).BackColor = Color.DodgerBlue) And
                    (Controls.Find("rtbCard" & columnCounter & "N1", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & columnCounter & "N1", True)(0).BackColor = Color.DodgerBlue) And
                    (Controls.Find("rtbCard" & columnCounter & "N3", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & columnCounter & "N3", True)(0).BackColor = Color.DodgerBlue) And
                    (Controls.Find("rtbCard" & columnCounter & "N5", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & columnCounter & "N5", True)(0).BackColor = Color.DodgerBlue) And
                    (Controls.Find("rtbCard" & columnCounter & "G1", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & columnCounter & "G1", True)(0).BackColor = Color.DodgerBlue) And
                    (Controls.Find("rtbCard" & columnCounter & "G2", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & columnCounter & "G2", True)(0).BackColor = Color.DodgerBlue) And
                    (Controls.Find("rtbCard" & columnCounter & "G4", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & columnCounter & "G4", True)(0).BackColor = Color.DodgerBlue) And
                    (Controls.Find("rtbCard" & columnCounter & "G5", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & columnCounter & "G5", True)(0).BackColor = Color.DodgerBlue) And
                    (Controls.Find("rtbCard" & columnCounter & "O1", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & columnCounter & "O1", True)(0).BackColor = Color.DodgerBlue) And
                    (Controls.Find("rtbCard" & columnCounter & "O5", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & columnCounter & "O5", True)(0).BackColor = Color.DodgerBlue) Then

                    ' Getting here means each of the fifteen squares is Red or DodgerBlue and at
                    ' least one is Red. For example, if card 3 has B1 and O5 Red and the other
                    ' thirteen squares DodgerBlue, all fifteen become DodgerBlue and flagJackpot
                    ' is set. If even one square is another colour, such as a default background,
                    ' the card is left untouched.
                    Controls.Find("rtbCard" & columnCounter & "B1", True)(0).BackColor = Color.DodgerBlue
                    Controls.Find("rtbCard" & columnCounter & "B5", True)(0).BackColor = Color.DodgerBlue
                    Controls.Find("rtbCard" & columnCounter & "I1", True)(0).BackColor = Color.DodgerBlue
                    Controls.Find("rtbCard" & columnCounter & "I2", True)(0).BackColor = Color.DodgerBlue
                    Controls.Find("rtbCard" & columnCounter & "I4", True)(0).BackColor = Color.DodgerBlue
                    Controls.Find("rtbCard" & columnCounter & "I5", True)(0).BackColor = Color.DodgerBlue
                    Controls.Find("rtbCard" & columnCounter & "N1", True)(0).BackColor = Color.DodgerBlue
                    Controls.Find("rtbCard" & columnCounter & "N3", True)(0).BackColor = Color.DodgerBlue
                    ' Matching N3's text colour to its new background makes whatever text the
                    ' centre square holds blend into the blue.
                    Controls.Find("rtbCard" & columnCounter & "N3", True)(0).ForeColor = Color.DodgerBlue
                    Controls.Find("rtbCard" & columnCounter & "N5", True)(0).BackColor = Color.DodgerBlue
                    Controls.Find("rtbCard" & columnCounter & "G1", True)(0).BackColor = Color.DodgerBlue
                    Controls.Find("rtbCard" & columnCounter & "G2", True)(0).BackColor = Color.DodgerBlue
                    Controls.Find("rtbCard" & columnCounter & "G4", True)(0).BackColor = Color.DodgerBlue
                    Controls.Find("rtbCard" & columnCounter & "G5", True)(0).BackColor = Color.DodgerBlue
                    Controls.Find("rtbCard" & columnCounter & "O1", True)(0).BackColor = Color.DodgerBlue
                    Controls.Find("rtbCard" & columnCounter & "O5", True)(0).BackColor = Color.DodgerBlue

                    ' The flag is only ever set to True here, never cleared, and the loop goes on
                    ' after a match, so several cards can complete in one call while the flag
                    ' simply stays True.
                    flagJackpot = True

                End If

            End If

        Next columnCounter

    End Sub


    ''' <summary>
    ''' Works the same way as HourglassGameJackpot, but tests twelve squares: B1, B5, I1, I2, I4,
    ''' N1, N3, G1, G2, G4, O1 and O5. These are the jackpot squares minus I5, N5 and G5. On a match
    ''' it sets flagBingo rather than flagJackpot.
    ''' </summary>
    Private Sub PicnicTable()

        Dim columnCounter As Integer

        ' The loop value is again the card number built into each control name, covering cards 1
        ' to 10.
        For columnCounter = 1 To 10

            ' Unregistered cards are skipped whatever colours their squares have. A missing label
            ' or square control makes the (0) index throw here, just as in the jackpot check.
            If Controls.Find("lblRegisterCard" & columnCounter, True)(0).Text = "Card Registered" Then

                ' The empty branch leaves a card whose twelve squares are already DodgerBlue
                ' alone, so flagBingo is not raised again for it. This only covers the twelve
                ' squares checked here; the colours of I5, N5 and G5 play no part.
                If Controls.Find("rtbCard" & columnCounter & "B1", True)(0).BackColor = Color.DodgerBlue And
                    Controls.Find("rtbCard" & columnCounter & "B5", True)(0).BackColor = Color.DodgerBlue And
                    Controls.Find("rtbCard" & columnCounter & "I1", True)(0).BackColor = Color.DodgerBlue And
                    Controls.Find("rtbCard" & columnCounter & "I2", True)(0).BackColor = Color.DodgerBlue And
                    Controls.Find("rtbCard" & columnCounter & "I4", True)(0).BackColor = Color.DodgerBlue And
                    Controls.Find("rtbCard" & columnCounter & "N1", True)(0).BackColor = Color.DodgerBlue And
                    Controls.Find("rtbCard" & columnCounter & "N3", True)(0).BackColor = Color.DodgerBlue And
                    Controls.Find("rtbCard" & columnCounter & "G1", True)(0).BackColor = Color.DodgerBlue And
                    Controls.Find("rtbCard" & columnCounter & "G2", True)(0).BackColor = Color.DodgerBlue And
                    Controls.Find("rtbCard" & columnCounter & "G4", True)(0).BackColor = Color.DodgerBlue And
                    Controls.Find("rtbCard" & columnCounter & "O1", True)(0).BackColor = Color.DodgerBlue And
                    Controls.Find("rtbCard" & columnCounter & "O5", True)(0).BackColor = Color.DodgerBlue Then

                ElseIf (Controls.Find("rtbCard" & columnCounter & "B1", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & columnCounter & "B1", True)(0).BackColor = Color.DodgerBlue) And
                    (Controls.Find("rtbCard" & columnCounter & "B5", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & columnCounter & "B5", True)(0).BackColor = Color.DodgerBlue) And
                    (Controls.Find("rtbCard" & columnCounter & "I1", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & columnCounter & "I1", True)(0).BackColor = Color.DodgerBlue) And
                    (Controls.Find("rtbCard" & columnCounter & "I2", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & columnCounter & "I2", True)(0).BackColor = Color.DodgerBlue) And
                    (Controls.Find("rtbCard" & columnCounter & "I4", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & columnCounter & "I4", True)(0).BackColor = Color.DodgerBlue) And
                    (Controls.Find("rtbCard" & columnCounter & "N1", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & columnCounter & "N1", True)(0).BackColor = Color.DodgerBlue) And
                    (Controls.Find("rtbCard" & columnCounter & "N3", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & columnCounter & "N3", True)(0).BackColor = Color.DodgerBlue) And
                    (Controls.Find("rtbCard" & columnCounter & "G1", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & columnCounter & "G1", True)(0).BackColor = Color.DodgerBlue) And
                    (Controls.Find("rtbCard" & columnCounter & "G2", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & columnCounter & "G2", True)(0).BackColor = Color.DodgerBlue) And
                    (Controls.Find("rtbCard" & columnCounter & "G4", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & columnCounter & "G4", True)(0).BackColor = Color.DodgerBlue) And
                    (Controls.Find("rtbCard" & columnCounter & "O1", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & columnCounter & "O1", True)(0).BackColor = Color.DodgerBlue) And
                    (Controls.Find("rtbCard" & columnCounter & "O5", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & columnCounter & "O5", True)(0).BackColor = Color.DodgerBlue) Then

                    ' Reached when all twelve squares are Red or DodgerBlue and at least one is
                    ' Red. For example, with I4 Red and the other eleven DodgerBlue, I4 is turned
                    ' blue and flagBingo is set. I5, N5 and G5 keep whatever colour they had.
                    Controls.Find("rtbCard" & columnCounter & "B1", True)(0).BackColor = Color.DodgerBlue
                    Controls.Find("rtbCard" & columnCounter & "B5", True)(0).BackColor = Color.DodgerBlue
                    Controls.Find("rtbCard" & columnCounter & "I1", True)(0).BackColor = Color.DodgerBlue
                    Controls.Find("rtbCard" & columnCounter & "I2", True)(0).BackColor = Color.DodgerBlue
                    Controls.Find("rtbCard" & columnCounter & "I4", True)(0).BackColor = Color.DodgerBlue
                    Controls.Find("rtbCard" & columnCounter & "N1", True)(0).BackColor = Color.DodgerBlue
                    Controls.Find("rtbCard" & columnCounter & "N3", True)(0).BackColor = Color.DodgerBlue
                    ' As in the jackpot method, N3's text is coloured to match its blue
                    ' background, which hides its text.
                    Controls.Find("rtbCard" & columnCounter & "N3", True)(0).ForeColor = Color.DodgerBlue
                    Controls.Find("rtbCard" & columnCounter & "G1", True)(0).BackColor = Color.DodgerBlue
                    Controls.Find("rtbCard" & columnCounter & "G2", True)(0).BackColor = Color.DodgerBlue
                    Controls.Find("rtbCard" & columnCounter & "G4", True)(0).BackColor = Color.DodgerBlue
                    Controls.Find("rtbCard" & columnCounter & "O1", True)(0).BackColor = Color.DodgerBlue
                    Controls.Find("rtbCard" & columnCounter & "O5", True)(0).BackColor = Color.DodgerBlue

                    ' Like flagJackpot, this is set to True for any completed card and is never
                    ' reset inside this method.
                    flagBingo = True

                End If

            End If

        Next columnCounter

    End Sub

End Class
