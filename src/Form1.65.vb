' Checks each of up to ten registered bingo cards for a nine-cell T-shaped pattern, reading and
' writing each cell's state through the BackColor of controls looked up by name, such as
' "rtbCard4N3". A pattern wins when all nine of its cells are Red or DodgerBlue but not all of
' them are already DodgerBlue. The winning cells are then repainted DodgerBlue and a shared form
' flag is raised: flagBingo for the orientation checks, flagJackpot for the jackpot check. Because
' repainting turns the whole pattern DodgerBlue, a repeated call does not report the same pattern
' again unless its colours change. TwistedT runs the top, left, bottom and right checks in that
' order against the same cards.
Imports System.Net.Sockets

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Left orientation: the whole B column, B1 to B5, plus the middle row across I3, N3, G3 and
    ''' O3, meeting at B3. Each registered card is judged on its own, so several cards can be
    ''' claimed in one call.
    ''' </summary>
    Public Sub TwistedTLeft()
        ' Card numbers 1 to 10 are part of every control name. Each lblRegisterCardN and each
        ' rtbCardN cell used below must exist, because Find(...)(0) throws
        ' IndexOutOfRangeException when no control matches.
        For i = 1 To 10
            ' Unregistered cards are skipped entirely. The test is an exact, case-sensitive
            ' comparison with the label text.
            If Me.Controls.Find("lblRegisterCard" & i, True)(0).Text = "Card Registered" Then

                ' If all nine cells are already DodgerBlue, the pattern was claimed before, so the
                ' empty Then branch does nothing and the flag is not raised again. VB's And does
                ' not short-circuit, so every Find in the condition runs whatever the earlier
                ' results.
                If Me.Controls.Find("rtbCard" & i & "B1", True)(0).BackColor = Color.DodgerBlue And _
                   Me.Controls.Find("rtbCard" & i & "B2", True)(0).BackColor = Color.DodgerBlue And _
                   Me.Controls.Find("rtbCard" & i & "B3", True)(0).BackColor = Color.DodgerBlue And _
                   Me.Controls.Find("rtbCard" & i & "B4", True)(0).BackColor = Color.DodgerBlue And _
                   Me.Controls.Find("rtbCard" & i & "B5", True)(0).BackColor = Color.DodgerBlue And _
                   Me.Controls.Find("rtbCard" & i & "I3", True)(0).BackColor = Color.DodgerBlue And _
                   Me.Controls.Find("rtbCard" & i & "N3", True)(0).BackColor = Color.DodgerBlue And _
                   Me.Controls.Find("rtbCard" & i & "G3", True)(0).BackColor = Color.DodgerBlue And _
                   Me.Controls.Find("rtbCard" & i & "O3", True)(0).BackColor = Color.DodgerBlue Then

                Else

                    ' A cell counts when it is Red or DodgerBlue; any other colour on any of the
                    ' nine cells leaves the card untouched. Example: card 3 with B1 to B5 Red, I3
                    ' DodgerBlue from an earlier claim, and N3, G3 and O3 Red passes here. The
                    ' same card with O3 at another colour fails, and nothing changes.
                    If (Me.Controls.Find("rtbCard" & i & "B1", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & i & "B1", True)(0).BackColor = Color.DodgerBlue) And _
               (Me.Controls.Find("rtbCard" & i & "B2", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & i & "B2", True)(0).BackColor = Color.DodgerBlue) And _
               (Me.Controls.Find("rtbCard" & i & "B3", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & i & "B3", True)(0).BackColor = Color.DodgerBlue) And _
               (Me.Controls.Find("rtbCard" & i & "B4", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & i & "B4", True)(0).BackColor = Color.DodgerBlue) And _
               (Me.Controls.Find("rtbCard" & i & "B5", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & i & "B5", True)(0).BackColor = Color.DodgerBlue) And _
               (Me.Controls.Find("rtbCard" & i & "I3", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & i & "I3", True)(0).BackColor = Color.DodgerBlue) And _
               (Me.Controls.Find("rtbCard" & i & "N3", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & i & "N3", True)(0).BackColor = Color.DodgerBlue) And _
               (Me.Controls.Find("rtbCard" & i & "G3", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & i & "G3", True)(0).BackColor = Color.DodgerBlue) And _
               (Me.Controls.Find("rtbCard" & i & "O3", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & i & "O3", True)(0).BackColor = Color.DodgerBlue) Then

                        ' Repainting every cell DodgerBlue marks the pattern as claimed. This is
                        ' what makes the all-DodgerBlue check above skip it on the next call.
                        Me.Controls.Find("rtbCard" & i & "B1", True)(0).BackColor = Color.DodgerBlue
                        Me.Controls.Find("rtbCard" & i & "B2", True)(0).BackColor = Color.DodgerBlue
                        Me.Controls.Find("rtbCard" & i & "B3", True)(0).BackColor = Color.DodgerBlue
                        Me.Controls.Find("rtbCard" & i & "B4", True)(0).BackColor = Color.DodgerBlue
                        Me.Controls.Find("rtbCard" & i & "B5", True)(0).BackColor = Color.DodgerBlue
                        Me.Controls.Find("rtbCard" & i & "I3", True)(0).BackColor = Color.DodgerBlue
                        Me.Controls.Find("rtbCard" & i & "N3", True)(0).BackColor = Color.DodgerBlue
                        ' Setting N3's ForeColor to match its BackColor makes the centre cell's
                        ' text invisible. Every pattern in this code passes through N3, so each
                        ' claim does this.
                        Me.Controls.Find("rtbCard" & i & "N3", True)(0).ForeColor = Color.DodgerBlue
                        Me.Controls.Find("rtbCard" & i & "G3", True)(0).BackColor = Color.DodgerBlue
                        Me.Controls.Find("rtbCard" & i & "O3", True)(0).BackColor = Color.DodgerBlue
                        ' Nothing in these methods sets this back to False, so once any card wins
                        ' it stays True across later calls here.
                        flagBingo = True

                    End If
                End If
            End If
        Next

    End Sub

    ''' <summary>
    ''' Bottom orientation: the bottom row (B5, I5, G5, O5) plus the full N column, N1 to N5,
    ''' meeting at N5. The claim logic is the same as in TwistedTLeft.
    ''' </summary>
    Public Sub TwistedTBottom()
        For i = 1 To 10
            If Me.Controls.Find("lblRegisterCard" & i, True)(0).Text = "Card Registered" Then

                If Me.Controls.Find("rtbCard" & i & "B5", True)(0).BackColor = Color.DodgerBlue And _
                   Me.Controls.Find("rtbCard" & i & "I5", True)(0).BackColor = Color.DodgerBlue And _
                   Me.Controls.Find("rtbCard" & i & "N1", True)(0).BackColor = Color.DodgerBlue And _
                   Me.Controls.Find("rtbCard" & i & "N2", True)(0).BackColor = Color.DodgerBlue And _
                   Me.Controls.Find("rtbCard" & i & "N3", True)(0).BackColor = Color.DodgerBlue And _
                   Me.Controls.Find("rtbCard" & i & "N4", True)(0).BackColor = Color.DodgerBlue And _
                   Me.Controls.Find("rtbCard" & i & "N5", True)(0).BackColor = Color.DodgerBlue And _
                   Me.Controls.Find("rtbCard" & i & "G5", True)(0).BackColor = Color.DodgerBlue And _
                   Me.Controls.Find("rtbCard" & i & "O5", True)(0).BackColor = Color.DodgerBlue Then

                Else

                    ' Same Red-or-DodgerBlue rule. Bar and stem share only N5, so one wrong colour
                    ' anywhere in either of them blocks the whole pattern.
                    If (Me.Controls.Find("rtbCard" & i & "B5", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & i & "B5", True)(0).BackColor = Color.DodgerBlue) And _
               (Me.Controls.Find("rtbCard" & i & "I5", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & i & "I5", True)(0).BackColor = Color.DodgerBlue) And _
               (Me.Controls.Find("rtbCard" & i & "N1", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & i & "N1", True)(0).BackColor = Color.DodgerBlue) And _
               (Me.Controls.Find("rtbCard" & i & "N2", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & i & "N2", True)(0).BackColor = Color.DodgerBlue) And _
               (Me.Controls.Find("rtbCard" & i & "N3", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & i & "N3", True)(0).BackColor = Color.DodgerBlue) And _
               (Me.Controls.Find("rtbCard" & i & "N4", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & i & "N4", True)(0).BackColor = Color.DodgerBlue) And _
               (Me.Controls.Find("rtbCard" & i & "N5", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & i & "N5", True)(0).BackColor = Color.DodgerBlue) And _
               (Me.Controls.Find("rtbCard" & i & "G5", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & i & "G5", True)(0).BackColor = Color.DodgerBlue) And _
               (Me.Controls.Find("rtbCard" & i & "O5", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & i & "O5", True)(0).BackColor = Color.DodgerBlue) Then

                        Me.Controls.Find("rtbCard" & i & "B5", True)(0).BackColor = Color.DodgerBlue
                        Me.Controls.Find("rtbCard" & i & "I5", True)(0).BackColor = Color.DodgerBlue
                        Me.Controls.Find("rtbCard" & i & "N1", True)(0).BackColor = Color.DodgerBlue
                        Me.Controls.Find("rtbCard" & i & "N2", True)(0).BackColor = Color.DodgerBlue
                        Me.Controls.Find("rtbCard" & i & "N3", True)(0).BackColor = Color.DodgerBlue
                        ' Here N3 sits in the stem rather than at the junction, but it still has
                        ' its text hidden the same way.
                        Me.Controls.Find("rtbCard" & i & "N3", True)(0).ForeColor = Color.DodgerBlue
                        Me.Controls.Find("rtbCard" & i & "N4", True)(0).BackColor = Color.DodgerBlue
                        Me.Controls.Find("rtbCard" & i & "N5", True)(0).BackColor = Color.DodgerBlue
                        Me.Controls.Find("rtbCard" & i & "G5", True)(0).BackColor = Color.DodgerBlue
                        Me.Controls.Find("rtbCard" & i & "O5", True)(0).BackColor = Color.DodgerBlue
                        ' Shares flagBingo with the other orientations, so the flag alone does not
                        ' tell which card or orientation won.
                        flagBingo = True

                    End If
                End If
            End If
        Next
    End Sub

    ''' <summary>
    ''' Right orientation: the whole O column, O1 to O5, plus the middle row B3, I3, N3 and G3,
    ''' meeting at O3. It shares B3, I3, N3, G3 and O3 with TwistedTLeft, so a claim by either turns
    ''' those cells DodgerBlue, and they then already count toward the other.
    ''' </summary>
    Public Sub TwistedTRight()
        For i = 1 To 10
            If Me.Controls.Find("lblRegisterCard" & i, True)(0).Text = "Card Registered" Then

                ' Example: after TwistedTLeft claims card 2, B3, I3, N3, G3 and O3 are DodgerBlue.
                ' If O1, O2, O4 and O5 are Red, this all-blue test fails and the Red-or-DodgerBlue
                ' test below passes, so card 2 is claimed for a second T.
                If Me.Controls.Find("rtbCard" & i & "B3", True)(0).BackColor = Color.DodgerBlue And _
                   Me.Controls.Find("rtbCard" & i & "I3", True)(0).BackColor = Color.DodgerBlue And _
                   Me.Controls.Find("rtbCard" & i & "N3", True)(0).BackColor = Color.DodgerBlue And _
                   Me.Controls.Find("rtbCard" & i & "G3", True)(0).BackColor = Color.DodgerBlue And _
                   Me.Controls.Find("rtbCard" & i & "O1", True)(0).BackColor = Color.DodgerBlue And _
                   Me.Controls.Find("rtbCard" & i & "O2", True)(0).BackColor = Color.DodgerBlue And _
                   Me.Controls.Find("rtbCard" & i & "O3", True)(0).BackColor = Color.DodgerBlue And _
                   Me.Controls.Find("rtbCard" & i & "O4", True)(0).BackColor = Color.DodgerBlue And _
                   Me.Controls.Find("rtbCard" & i & "O5", True)(0).BackColor = Color.DodgerBlue Then

                Else

                    ' Cells claimed by an earlier pattern are DodgerBlue and still satisfy this
                    ' test, so overlapping patterns can be won from the same marks.
                    If (Me.Controls.Find("rtbCard" & i & "B3", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & i & "B3", True)(0).BackColor = Color.DodgerBlue) And _
               (Me.Controls.Find("rtbCard" & i & "I3", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & i & "I3", True)(0).BackColor = Color.DodgerBlue) And _
               (Me.Controls.Find("rtbCard" & i & "N3", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & i & "N3", True)(0).BackColor = Color.DodgerBlue) And _
               (Me.Controls.Find("rtbCard" & i & "G3", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & i & "G3", True)(0).BackColor = Color.DodgerBlue) And _
               (Me.Controls.Find("rtbCard" & i & "O1", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & i & "O1", True)(0).BackColor = Color.DodgerBlue) And _
               (Me.Controls.Find("rtbCard" & i & "O2", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & i & "O2", True)(0).BackColor = Color.DodgerBlue) And _
               (Me.Controls.Find("rtbCard" & i & "O3", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & i & "O3", True)(0).BackColor = Color.DodgerBlue) And _
               (Me.Controls.Find("rtbCard" & i & "O4", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & i & "O4", True)(0).BackColor = Color.DodgerBlue) And _
               (Me.Controls.Find("rtbCard" & i & "O5", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & i & "O5", True)(0).BackColor = Color.DodgerBlue) Then

                        Me.Controls.Find("rtbCard" & i & "B3", True)(0).BackColor = Color.DodgerBlue
                        Me.Controls.Find("rtbCard" & i & "I3", True)(0).BackColor = Color.DodgerBlue
                        Me.Controls.Find("rtbCard" & i & "N3", True)(0).BackColor = Color.DodgerBlue
                        ' Hides N3's text, as the other claims do.
                        Me.Controls.Find("rtbCard" & i & "N3", True)(0).ForeColor = Color.DodgerBlue
                        Me.Controls.Find("rtbCard" & i & "G3", True)(0).BackColor = Color.DodgerBlue
                        Me.Controls.Find("rtbCard" & i & "O1", True)(0).BackColor = Color.DodgerBlue
                        Me.Controls.Find("rtbCard" & i & "O2", True)(0).BackColor = Color.DodgerBlue
                        Me.Controls.Find("rtbCard" & i & "O3", True)(0).BackColor = Color.DodgerBlue
                        Me.Controls.Find("rtbCard" & i & "O4", True)(0).BackColor = Color.DodgerBlue
                        Me.Controls.Find("rtbCard" & i & "O5", True)(0).BackColor = Color.DodgerBlue
                        ' Raised even if this card's other orientations were claimed earlier.
                        ' Callers can read it only as "some bingo happened."
                        flagBingo = True

                    End If
                End If
            End If
        Next

    End Sub


    ''' <summary>
    ''' Runs the four orientation checks one after another over the same cards. A claim by an
    ''' earlier check repaints shared cells DodgerBlue before a later check reads them, so the order
    ''' can decide which checks see a pattern as already claimed.
    ''' </summary>
    Private Sub TwistedT()
        ' Runs first; any cells it repaints are already DodgerBlue when TwistedTLeft and the later
        ' checks run.
        TwistedTTop()
        TwistedTLeft()
        TwistedTBottom()
        TwistedTRight()
    End Sub

    ''' <summary>
    ''' The pattern is a top-bar T: row 1 (B1, I1, G1, O1) with the full N column, N1 to N5. It
    ''' raises flagJackpot instead of flagBingo and is not part of TwistedT.
    ''' </summary>
    Private Sub TwistedTTopJackpot()
        For i = 1 To 10
            If Me.Controls.Find("lblRegisterCard" & i, True)(0).Text = "Card Registered" Then

                ' If every cell here was already turned DodgerBlue by other claims, this check
                ' counts the pattern as claimed and skips it. The jackpot is then not raised for
                ' those cells.
                If Me.Controls.Find("rtbCard" & i & "B1", True)(0).BackColor = Color.DodgerBlue And _
                   Me.Controls.Find("rtbCard" & i & "I1", True)(0).BackColor = Color.DodgerBlue And _
                   Me.Controls.Find("rtbCard" & i & "N1", True)(0).BackColor = Color.DodgerBlue And _
                   Me.Controls.Find("rtbCard" & i & "N2", True)(0).BackColor = Color.DodgerBlue And _
                   Me.Controls.Find("rtbCard" & i & "N3", True)(0).BackColor = Color.DodgerBlue And _
                   Me.Controls.Find("rtbCard" & i & "N4", True)(0).BackColor = Color.DodgerBlue And _
                   Me.Controls.Find("rtbCard" & i & "N5", True)(0).BackColor = Color.DodgerBlue And _
                   Me.Controls.Find("rtbCard" & i & "G1", True)(0).BackColor = Color.DodgerBlue And _
                   Me.Controls.Find("rtbCard" & i & "O1", True)(0).BackColor = Color.DodgerBlue Then

                Else

                    ' Red-or-DodgerBlue rule again. A mix of newly Red cells and cells claimed by
                    ' other patterns is enough to win the jackpot.
                    If (Me.Controls.Find("rtbCard" & i & "B1", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & i & "B1", True)(0).BackColor = Color.DodgerBlue) And _
               (Me.Controls.Find("rtbCard" & i & "I1", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & i & "I1", True)(0).BackColor = Color.DodgerBlue) And _
               (Me.Controls.Find("rtbCard" & i & "N1", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & i & "N1", True)(0).BackColor = Color.DodgerBlue) And _
               (Me.Controls.Find("rtbCard" & i & "N2", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & i & "N2", True)(0).BackColor = Color.DodgerBlue) And _
               (Me.Controls.Find("rtbCard" & i & "N3", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & i & "N3", True)(0).BackColor = Color.DodgerBlue) And _
               (Me.Controls.Find("rtbCard" & i & "N4", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & i & "N4", True)(0).BackColor = Color.DodgerBlue) And _
               (Me.Controls.Find("rtbCard" & i & "N5", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & i & "N5", True)(0).BackColor = Color.DodgerBlue) And _
               (Me.Controls.Find("rtbCard" & i & "G1", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & i & "G1", True)(0).BackColor = Color.DodgerBlue) And _
               (Me.Controls.Find("rtbCard" & i & "O1", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & i & "O1", True)(0).BackColor = Color.DodgerBlue) Then

                        Me.Controls.Find("rtbCard" & i & "B1", True)(0).BackColor = Color.DodgerBlue
                        Me.Controls.Find("rtbCard" & i & "I1", True)(0).BackColor = Color.DodgerBlue
                        Me.Controls.Find("rtbCard" & i & "N1", True)(0).BackColor = Color.DodgerBlue
                        Me.Controls.Find("rtbCard" & i & "N2", True)(0).BackColor = Color.DodgerBlue
                        Me.Controls.Find("rtbCard" & i & "N3", True)(0).BackColor = Color.DodgerBlue
                        ' Hides the centre cell's text, as in the bingo claims.
                        Me.Controls.Find("rtbCard" & i & "N3", True)(0).ForeColor = Color.DodgerBlue
                        Me.Controls.Find("rtbCard" & i & "N4", True)(0).BackColor = Color.DodgerBlue
                        Me.Controls.Find("rtbCard" & i & "N5", True)(0).BackColor = Color.DodgerBlue
                        Me.Controls.Find("rtbCard" & i & "G1", True)(0).BackColor = Color.DodgerBlue
                        Me.Controls.Find("rtbCard" & i & "O1", True)(0).BackColor = Color.DodgerBlue
                        ' Like flagBingo, this is only ever set to True in this code, so it stays
                        ' True across later calls here once any card wins.
                        flagJackpot = True

                    End If
                End If
            End If
        Next
    End Sub

End Class
