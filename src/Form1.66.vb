' Checks up to ten bingo cards for three rotated T-shaped patterns and marks each completed
' pattern as a jackpot by recolouring its cells. Every routine walks cards 1 to 10, skips any
' whose label does not read "Card Registered", and reads cell state only from the BackColor of
' controls looked up by name. A pattern counts as complete when all nine of its cells are Red or
' DodgerBlue with at least one still Red. Its cells are then turned DodgerBlue and the shared
' flagJackpot field is set True. TwistedTJackpot runs the four shape checks in a fixed order.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The shape is the whole B column (B1 to B5) plus the rest of row 3 (I3, N3, G3, O3), so B3 is
    ''' the shared cell.
    ''' </summary>
    Public Sub TwistedTLeftJackpot()
        ' Each card number n from 1 to 10 must have a lblRegisterCard label and every named cell
        ' somewhere under the form. Controls.Find with True searches nested containers, and
        ' indexing (0) on an empty result throws.
        For n As Integer = 1 To 10
            ' Only the exact text "Card Registered" lets a card take part; any other text,
            ' including a different capitalisation, leaves that card unchanged.
            If Controls.Find("lblRegisterCard" & n, True)(0).Text = "Card Registered" Then
                ' This first test leaves its branch empty on purpose. A card whose nine cells are
                ' already all DodgerBlue is skipped, so flagJackpot is raised only on the call
                ' that completes the shape, not again on every later call. VB's And and Or do not
                ' short-circuit, so every lookup in these conditions runs each time.
                If Controls.Find("rtbCard" & n & "B1", True)(0).BackColor = Color.DodgerBlue _
                    And Controls.Find("rtbCard" & n & "B2", True)(0).BackColor = Color.DodgerBlue _
                    And Controls.Find("rtbCard" & n & "B3", True)(0).BackColor = Color.DodgerBlue _
                    And Controls.Find("rtbCard" & n & "B4", True)(0).BackColor = Color.DodgerBlue _
                    And Controls.Find("rtbCard" & n & "B5", True)(0).BackColor = Color.DodgerBlue _
                    And Controls.Find("rtbCard" & n & "I3", True)(0).BackColor = Color.DodgerBlue _
                    And Controls.Find("rtbCard" & n & "N3", True)(0).BackColor = Color.DodgerBlue _
                    And Controls.Find("rtbCard" & n & "G3", True)(0).BackColor = Color.DodgerBlue _
                    And Controls.Find("rtbCard" & n & "O3", True)(0).BackColor = Color.DodgerBlue Then

                ElseIf (Controls.Find("rtbCard" & n & "B1", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & n & "B1", True)(0).BackColor = Color.DodgerBlue) _
                        And (Controls.Find("rtbCard" & n & "B2", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & n & "B2", True)(0).BackColor = Color.DodgerBlue) _
                        And (Controls.Find("rtbCard" & n & "B3", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & n & "B3", True)(0).BackColor = Color.DodgerBlue) _
                        And (Controls.Find("rtbCard" & n & "B4", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & n & "B4", True)(0).BackColor = Color.DodgerBlue) _
                        And (Controls.Find("rtbCard" & n & "B5", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & n & "B5", True)(0).BackColor = Color.DodgerBlue) _
                        And (Controls.Find("rtbCard" & n & "I3", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & n & "I3", True)(0).BackColor = Color.DodgerBlue) _
                        And (Controls.Find("rtbCard" & n & "N3", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & n & "N3", True)(0).BackColor = Color.DodgerBlue) _
                        And (Controls.Find("rtbCard" & n & "G3", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & n & "G3", True)(0).BackColor = Color.DodgerBlue) _
                        And (Controls.Find("rtbCard" & n & "O3", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & n & "O3", True)(0).BackColor = Color.DodgerBlue) Then

                    ' This is reached only when every cell is Red or DodgerBlue and at least one
                    ' is Red. For example, card 3 with B1 Red and the other eight DodgerBlue fails
                    ' the first test, passes this one, and has all nine cells set to DodgerBlue.
                    ' The next call then finds the card all blue and does nothing.
                    Controls.Find("rtbCard" & n & "B1", True)(0).BackColor = Color.DodgerBlue
                    Controls.Find("rtbCard" & n & "B2", True)(0).BackColor = Color.DodgerBlue
                    Controls.Find("rtbCard" & n & "B3", True)(0).BackColor = Color.DodgerBlue
                    Controls.Find("rtbCard" & n & "B4", True)(0).BackColor = Color.DodgerBlue
                    Controls.Find("rtbCard" & n & "B5", True)(0).BackColor = Color.DodgerBlue
                    Controls.Find("rtbCard" & n & "I3", True)(0).BackColor = Color.DodgerBlue
                    Controls.Find("rtbCard" & n & "N3", True)(0).BackColor = Color.DodgerBlue
                    ' N3 lies in all three shapes in this file. Setting its ForeColor equal to its
                    ' new BackColor makes any text in that cell match the background, and only
                    ' this cell gets that change.
                    Controls.Find("rtbCard" & n & "N3", True)(0).ForeColor = Color.DodgerBlue
                    Controls.Find("rtbCard" & n & "G3", True)(0).BackColor = Color.DodgerBlue
                    Controls.Find("rtbCard" & n & "O3", True)(0).BackColor = Color.DodgerBlue
                    ' Each card with a newly completed shape sets this to True, and nothing in
                    ' this file sets it back to False.
                    flagJackpot = True
                End If
            End If
        Next

    End Sub

    ''' <summary>
    ''' The shape is the whole of row 5 (B5, I5, N5, G5, O5) plus the N column above it (N1 to N4),
    ''' so N5 is the shared cell.
    ''' </summary>
    Public Sub TwistedTBottomJackpot()
        For n As Integer = 1 To 10
            If Controls.Find("lblRegisterCard" & n, True)(0).Text = "Card Registered" Then
                ' The empty branch here also keeps a card whose nine cells are all DodgerBlue from
                ' setting flagJackpot again. The ElseIf accepts any mix of Red and DodgerBlue
                ' across the nine cells.
                If Controls.Find("rtbCard" & n & "B5", True)(0).BackColor = Color.DodgerBlue _
                    And Controls.Find("rtbCard" & n & "I5", True)(0).BackColor = Color.DodgerBlue _
                    And Controls.Find("rtbCard" & n & "N1", True)(0).BackColor = Color.DodgerBlue _
                    And Controls.Find("rtbCard" & n & "N2", True)(0).BackColor = Color.DodgerBlue _
                    And Controls.Find("rtbCard" & n & "N3", True)(0).BackColor = Color.DodgerBlue _
                    And Controls.Find("rtbCard" & n & "N4", True)(0).BackColor = Color.DodgerBlue _
                    And Controls.Find("rtbCard" & n & "N5", True)(0).BackColor = Color.DodgerBlue _
                    And Controls.Find("rtbCard" & n & "G5", True)(0).BackColor = Color.DodgerBlue _
                    And Controls.Find("rtbCard" & n & "O5", True)(0).BackColor = Color.DodgerBlue Then

                ElseIf (Controls.Find("rtbCard" & n & "B5", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & n & "B5", True)(0).BackColor = Color.DodgerBlue) _
                        And (Controls.Find("rtbCard" & n & "I5", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & n & "I5", True)(0).BackColor = Color.DodgerBlue) _
                        And (Controls.Find("rtbCard" & n & "N1", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & n & "N1", True)(0).BackColor = Color.DodgerBlue) _
                        And (Controls.Find("rtbCard" & n & "N2", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & n & "N2", True)(0).BackColor = Color.DodgerBlue) _
                        And (Controls.Find("rtbCard" & n & "N3", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & n & "N3", True)(0).BackColor = Color.DodgerBlue) _
                        And (Controls.Find("rtbCard" & n & "N4", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & n & "N4", True)(0).BackColor = Color.DodgerBlue) _
                        And (Controls.Find("rtbCard" & n & "N5", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & n & "N5", True)(0).BackColor = Color.DodgerBlue) _
                        And (Controls.Find("rtbCard" & n & "G5", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & n & "G5", True)(0).BackColor = Color.DodgerBlue) _
                        And (Controls.Find("rtbCard" & n & "O5", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & n & "O5", True)(0).BackColor = Color.DodgerBlue) Then

                    ' Only these nine cells are recoloured, and cells outside the shape keep
                    ' whatever colour they had.
                    Controls.Find("rtbCard" & n & "B5", True)(0).BackColor = Color.DodgerBlue
                    Controls.Find("rtbCard" & n & "I5", True)(0).BackColor = Color.DodgerBlue
                    Controls.Find("rtbCard" & n & "N1", True)(0).BackColor = Color.DodgerBlue
                    Controls.Find("rtbCard" & n & "N2", True)(0).BackColor = Color.DodgerBlue
                    Controls.Find("rtbCard" & n & "N3", True)(0).BackColor = Color.DodgerBlue
                    ' This gives N3 the same text-hiding ForeColor change as the other two
                    ' routines do.
                    Controls.Find("rtbCard" & n & "N3", True)(0).ForeColor = Color.DodgerBlue
                    Controls.Find("rtbCard" & n & "N4", True)(0).BackColor = Color.DodgerBlue
                    Controls.Find("rtbCard" & n & "N5", True)(0).BackColor = Color.DodgerBlue
                    Controls.Find("rtbCard" & n & "G5", True)(0).BackColor = Color.DodgerBlue
                    Controls.Find("rtbCard" & n & "O5", True)(0).BackColor = Color.DodgerBlue
                    ' If several cards complete this shape during one call, the flag is simply set
                    ' True for each of them; no count is kept.
                    flagJackpot = True
                End If
            End If
        Next

    End Sub

    ''' <summary>
    ''' The shape is the whole O column (O1 to O5) plus the rest of row 3 (B3, I3, N3, G3), so O3 is
    ''' the shared cell.
    ''' </summary>
    Public Sub TwistedTRightJackpot()
        For n As Integer = 1 To 10
            If Controls.Find("lblRegisterCard" & n, True)(0).Text = "Card Registered" Then
                ' The same two-step test applies here. An all-DodgerBlue shape is skipped, and an
                ' all Red-or-DodgerBlue shape with at least one Red is completed.
                If Controls.Find("rtbCard" & n & "B3", True)(0).BackColor = Color.DodgerBlue _
                    And Controls.Find("rtbCard" & n & "I3", True)(0).BackColor = Color.DodgerBlue _
                    And Controls.Find("rtbCard" & n & "N3", True)(0).BackColor = Color.DodgerBlue _
                    And Controls.Find("rtbCard" & n & "G3", True)(0).BackColor = Color.DodgerBlue _
                    And Controls.Find("rtbCard" & n & "O1", True)(0).BackColor = Color.DodgerBlue _
                    And Controls.Find("rtbCard" & n & "O2", True)(0).BackColor = Color.DodgerBlue _
                    And Controls.Find("rtbCard" & n & "O3", True)(0).BackColor = Color.DodgerBlue _
                    And Controls.Find("rtbCard" & n & "O4", True)(0).BackColor = Color.DodgerBlue _
                    And Controls.Find("rtbCard" & n & "O5", True)(0).BackColor = Color.DodgerBlue Then

                ElseIf (Controls.Find("rtbCard" & n & "B3", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & n & "B3", True)(0).BackColor = Color.DodgerBlue) _
                        And (Controls.Find("rtbCard" & n & "I3", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & n & "I3", True)(0).BackColor = Color.DodgerBlue) _
                        And (Controls.Find("rtbCard" & n & "N3", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & n & "N3", True)(0).BackColor = Color.DodgerBlue) _
                        And (Controls.Find("rtbCard" & n & "G3", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & n & "G3", True)(0).BackColor = Color.DodgerBlue) _
                        And (Controls.Find("rtbCard" & n & "O1", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & n & "O1", True)(0).BackColor = Color.DodgerBlue) _
                        And (Controls.Find("rtbCard" & n & "O2", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & n & "O2", True)(0).BackColor = Color.DodgerBlue) _
                        And (Controls.Find("rtbCard" & n & "O3", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & n & "O3", True)(0).BackColor = Color.DodgerBlue) _
                        And (Controls.Find("rtbCard" & n & "O4", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & n & "O4", True)(0).BackColor = Color.DodgerBlue) _
                        And (Controls.Find("rtbCard" & n & "O5", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & n & "O5", True)(0).BackColor = Color.DodgerBlue) Then

                    ' Row 3 cells I3, N3 and G3 also belong to the left-hand shape, so they may
                    ' already be DodgerBlue from an earlier call on the same card.
                    Controls.Find("rtbCard" & n & "B3", True)(0).BackColor = Color.DodgerBlue
                    Controls.Find("rtbCard" & n & "I3", True)(0).BackColor = Color.DodgerBlue
                    Controls.Find("rtbCard" & n & "N3", True)(0).BackColor = Color.DodgerBlue
                    ' N3 ForeColor is set to DodgerBlue here too, which hides N3's text against
                    ' its DodgerBlue background.
                    Controls.Find("rtbCard" & n & "N3", True)(0).ForeColor = Color.DodgerBlue
                    Controls.Find("rtbCard" & n & "G3", True)(0).BackColor = Color.DodgerBlue
                    Controls.Find("rtbCard" & n & "O1", True)(0).BackColor = Color.DodgerBlue
                    Controls.Find("rtbCard" & n & "O2", True)(0).BackColor = Color.DodgerBlue
                    Controls.Find("rtbCard" & n & "O3", True)(0).BackColor = Color.DodgerBlue
                    Controls.Find("rtbCard" & n & "O4", True)(0).BackColor = Color.DodgerBlue
                    Controls.Find("rtbCard" & n & "O5", True)(0).BackColor = Color.DodgerBlue
                    ' This is the last place the flag is raised in this file, and it is set only
                    ' when at least one of these nine cells was Red before this call.
                    flagJackpot = True
                End If
            End If
        Next

    End Sub

    ''' <summary>
    ''' The four checks run in sequence on the same cells, so each later check sees the recolouring
    ''' done by earlier ones. For example, once Left has turned I3, N3 and G3 DodgerBlue, Right
    ''' finds those cells already blue. If they were Right's only Red cells, Right takes the empty
    ''' branch and leaves flagJackpot as Left set it.
    ''' </summary>
    Private Sub TwistedTJackpot()
        ' TwistedTTopJackpot runs first, so any cells it recolours are already DodgerBlue when the
        ' left, bottom and right checks read them.
        Call TwistedTTopJackpot()
        Call TwistedTLeftJackpot()
        Call TwistedTBottomJackpot()
        Call TwistedTRightJackpot()
    End Sub

End Class
