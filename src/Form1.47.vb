' Checks the ten bingo cards on the form against fixed winning shapes, reading each card's state
' only from the background colors of its squares. A square counts as marked when it is red or
' dodger blue. When every square of a shape on a registered card is marked and at least one is
' still red, the whole shape is repainted dodger blue and a form-level flag is raised. Blue
' therefore means a square already belongs to a recorded win, which keeps a finished shape from
' being counted again on later calls. CGame and ChessBoard report through flagBingo and
' CGameJackpot through flagJackpot, and nothing here clears a flag once it is set.
Partial Public Class Form1
    Inherits Form

    Private Sub CGame()
        ' Cards are numbered 1 to 10, and every control is found by building its name from this
        ' number. The True argument makes Controls.Find search nested containers too. Indexing the
        ' result with (0) throws if no control has that name, so each card needs its label and
        ' every square used below.
        For c = 1 To 10
            ' Only cards whose label reads exactly "Card Registered" are checked. The comparison
            ' is case-sensitive, so any other text, including an empty label, skips the card.
            If Controls.Find("lblRegisterCard" & c, True)(0).Text = "Card Registered" Then

                ' The shape is the whole B column (B1 to B5) plus rows 1 and 5 of I, N, G and O,
                ' 13 squares in all. VB's And does not short-circuit, so all lookups run even
                ' after one fails. Color equality also compares whether a color is a named one, so
                ' squares must be set from Color.DodgerBlue and Color.Red to match.
                If Controls.Find("rtbCard" & c & "B1", True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" & c & "B2", True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" & c & "B3", True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" & c & "B4", True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" & c & "B5", True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" & c & "I1", True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" & c & "I5", True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" & c & "N1", True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" & c & "N5", True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" & c & "G1", True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" & c & "G5", True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" & c & "O1", True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" & c & "O5", True)(0).BackColor = Color.DodgerBlue Then
                    ' Without this jump, the ElseIf below would also accept an all-blue shape,
                    ' since blue counts as marked there, and the same win would raise the flag
                    ' again on every call.
                    GoTo yeahyah

                ElseIf (Controls.Find("rtbCard" & c & "B1", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & c & "B1", True)(0).BackColor = Color.DodgerBlue) And (Controls.Find("rtbCard" & c & "B2", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & c & "B2", True)(0).BackColor = Color.DodgerBlue) And (Controls.Find("rtbCard" & c & "B3", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & c & "B3", True)(0).BackColor = Color.DodgerBlue) And (Controls.Find("rtbCard" & c & "B4", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & c & "B4", True)(0).BackColor = Color.DodgerBlue) And (Controls.Find("rtbCard" & c & "B5", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & c & "B5", True)(0).BackColor = Color.DodgerBlue) And (Controls.Find("rtbCard" & c & "I1", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & c & "I1", True)(0).BackColor = Color.DodgerBlue) And (Controls.Find("rtbCard" & c & "I5", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & c & "I5", True)(0).BackColor = Color.DodgerBlue) And (Controls.Find("rtbCard" & c & "N1", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & c & "N1", True)(0).BackColor = Color.DodgerBlue) And (Controls.Find("rtbCard" & c & "N5", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & c & "N5", True)(0).BackColor = Color.DodgerBlue) And (Controls.Find("rtbCard" & c & "G1", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & c & "G1", True)(0).BackColor = Color.DodgerBlue) And (Controls.Find("rtbCard" & c & "G5", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & c & "G5", True)(0).BackColor = Color.DodgerBlue) And (Controls.Find("rtbCard" & c & "O1", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & c & "O1", True)(0).BackColor = Color.DodgerBlue) And (Controls.Find("rtbCard" & c & "O5", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & c & "O5", True)(0).BackColor = Color.DodgerBlue) Then
                    ' This branch is reached when each of the 13 squares is red or blue and at
                    ' least one is red. Any other background color on a single square fails the
                    ' test and leaves the card untouched. Painting all 13 blue makes the first
                    ' test match on the next call.
                    Controls.Find("rtbCard" & c & "B1", True)(0).BackColor = Color.DodgerBlue
                    Controls.Find("rtbCard" & c & "B2", True)(0).BackColor = Color.DodgerBlue
                    Controls.Find("rtbCard" & c & "B3", True)(0).BackColor = Color.DodgerBlue
                    Controls.Find("rtbCard" & c & "B4", True)(0).BackColor = Color.DodgerBlue
                    Controls.Find("rtbCard" & c & "B5", True)(0).BackColor = Color.DodgerBlue
                    Controls.Find("rtbCard" & c & "I1", True)(0).BackColor = Color.DodgerBlue
                    Controls.Find("rtbCard" & c & "I5", True)(0).BackColor = Color.DodgerBlue
                    Controls.Find("rtbCard" & c & "N1", True)(0).BackColor = Color.DodgerBlue
                    Controls.Find("rtbCard" & c & "N5", True)(0).BackColor = Color.DodgerBlue
                    Controls.Find("rtbCard" & c & "G1", True)(0).BackColor = Color.DodgerBlue
                    Controls.Find("rtbCard" & c & "G5", True)(0).BackColor = Color.DodgerBlue
                    Controls.Find("rtbCard" & c & "O1", True)(0).BackColor = Color.DodgerBlue
                    Controls.Find("rtbCard" & c & "O5", True)(0).BackColor = Color.DodgerBlue
                    ' This flag is set for each qualifying card but is never cleared here. After
                    ' the loop, it only shows that some card completed the shape now or earlier;
                    ' which card did so is visible only from its repainted squares.
                    flagBingo = True
                End If
' This is the target of the skip above. It sits inside the registration If, so control falls
' straight to Next and the following card.
yeahyah:
            End If
        Next
    End Sub

    ''' <summary>
    ''' Tests the same 13 squares as CGame, the B column plus rows 1 and 5. It follows the same
    ''' skip, accept and repaint steps, but records the win in flagJackpot instead of flagBingo.
    ''' </summary>
    Private Sub CGameJackpot()
        For c = 1 To 10
            If Controls.Find("lblRegisterCard" & c, True)(0).Text = "Card Registered" Then

                ' A card whose squares were all turned blue by CGame on an earlier call is skipped
                ' here as well. ChangeColor shows this check the square it just marked as red, so a
                ' card that one click completes for both games is recorded by both.
                If Controls.Find("rtbCard" & c & "B1", True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" & c & "B2", True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" & c & "B3", True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" & c & "B4", True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" & c & "B5", True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" & c & "I1", True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" & c & "I5", True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" & c & "N1", True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" & c & "N5", True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" & c & "G1", True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" & c & "G5", True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" & c & "O1", True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" & c & "O5", True)(0).BackColor = Color.DodgerBlue Then
                    GoTo yeahyah

                ElseIf (Controls.Find("rtbCard" & c & "B1", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & c & "B1", True)(0).BackColor = Color.DodgerBlue) And (Controls.Find("rtbCard" & c & "B2", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & c & "B2", True)(0).BackColor = Color.DodgerBlue) And (Controls.Find("rtbCard" & c & "B3", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & c & "B3", True)(0).BackColor = Color.DodgerBlue) And (Controls.Find("rtbCard" & c & "B4", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & c & "B4", True)(0).BackColor = Color.DodgerBlue) And (Controls.Find("rtbCard" & c & "B5", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & c & "B5", True)(0).BackColor = Color.DodgerBlue) And (Controls.Find("rtbCard" & c & "I1", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & c & "I1", True)(0).BackColor = Color.DodgerBlue) And (Controls.Find("rtbCard" & c & "I5", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & c & "I5", True)(0).BackColor = Color.DodgerBlue) And (Controls.Find("rtbCard" & c & "N1", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & c & "N1", True)(0).BackColor = Color.DodgerBlue) And (Controls.Find("rtbCard" & c & "N5", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & c & "N5", True)(0).BackColor = Color.DodgerBlue) And (Controls.Find("rtbCard" & c & "G1", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & c & "G1", True)(0).BackColor = Color.DodgerBlue) And (Controls.Find("rtbCard" & c & "G5", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & c & "G5", True)(0).BackColor = Color.DodgerBlue) And (Controls.Find("rtbCard" & c & "O1", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & c & "O1", True)(0).BackColor = Color.DodgerBlue) And (Controls.Find("rtbCard" & c & "O5", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & c & "O5", True)(0).BackColor = Color.DodgerBlue) Then
                    Controls.Find("rtbCard" & c & "B1", True)(0).BackColor = Color.DodgerBlue
                    Controls.Find("rtbCard" & c & "B2", True)(0).BackColor = Color.DodgerBlue
                    Controls.Find("rtbCard" & c & "B3", True)(0).BackColor = Color.DodgerBlue
                    Controls.Find("rtbCard" & c & "B4", True)(0).BackColor = Color.DodgerBlue
                    Controls.Find("rtbCard" & c & "B5", True)(0).BackColor = Color.DodgerBlue
                    Controls.Find("rtbCard" & c & "I1", True)(0).BackColor = Color.DodgerBlue
                    Controls.Find("rtbCard" & c & "I5", True)(0).BackColor = Color.DodgerBlue
                    Controls.Find("rtbCard" & c & "N1", True)(0).BackColor = Color.DodgerBlue
                    Controls.Find("rtbCard" & c & "N5", True)(0).BackColor = Color.DodgerBlue
                    Controls.Find("rtbCard" & c & "G1", True)(0).BackColor = Color.DodgerBlue
                    Controls.Find("rtbCard" & c & "G5", True)(0).BackColor = Color.DodgerBlue
                    Controls.Find("rtbCard" & c & "O1", True)(0).BackColor = Color.DodgerBlue
                    Controls.Find("rtbCard" & c & "O5", True)(0).BackColor = Color.DodgerBlue
                    ' Like flagBingo, this flag is only ever set to True here, and every card
                    ' completed in one pass sets it again.
                    flagJackpot = True
                End If
yeahyah:
            End If
        Next
    End Sub

    ''' <summary>
    ''' Checks a checkerboard of 13 squares, those where the column position (B=1 up to O=5) plus
    ''' the row number is even. For example, N3 gives 3+3=6 and belongs to the shape, while I1 gives
    ''' 2+1=3 and does not.
    ''' </summary>
    Private Sub ChessBoard()
        For c = 1 To 10
            If Controls.Find("lblRegisterCard" & c, True)(0).Text = "Card Registered" Then

                ' An all-blue checkerboard means its win was already recorded, so the card is
                ' skipped and flagBingo is not raised for it again.
                If Controls.Find("rtbCard" & c & "B1", True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" & c & "B3", True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" & c & "B5", True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" & c & "I2", True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" & c & "I4", True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" & c & "N1", True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" & c & "N3", True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" & c & "N5", True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" & c & "G2", True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" & c & "G4", True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" & c & "O1", True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" & c & "O3", True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" & c & "O5", True)(0).BackColor = Color.DodgerBlue Then
                    GoTo yeahyah

                ElseIf (Controls.Find("rtbCard" & c & "B1", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & c & "B1", True)(0).BackColor = Color.DodgerBlue) And (Controls.Find("rtbCard" & c & "B3", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & c & "B3", True)(0).BackColor = Color.DodgerBlue) And (Controls.Find("rtbCard" & c & "B5", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & c & "B5", True)(0).BackColor = Color.DodgerBlue) And (Controls.Find("rtbCard" & c & "I2", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & c & "I2", True)(0).BackColor = Color.DodgerBlue) And (Controls.Find("rtbCard" & c & "I4", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & c & "I4", True)(0).BackColor = Color.DodgerBlue) And (Controls.Find("rtbCard" & c & "N1", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & c & "N1", True)(0).BackColor = Color.DodgerBlue) And (Controls.Find("rtbCard" & c & "N3", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & c & "N3", True)(0).BackColor = Color.DodgerBlue) And (Controls.Find("rtbCard" & c & "N5", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & c & "N5", True)(0).BackColor = Color.DodgerBlue) And (Controls.Find("rtbCard" & c & "G2", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & c & "G2", True)(0).BackColor = Color.DodgerBlue) And (Controls.Find("rtbCard" & c & "G4", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & c & "G4", True)(0).BackColor = Color.DodgerBlue) And (Controls.Find("rtbCard" & c & "O1", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & c & "O1", True)(0).BackColor = Color.DodgerBlue) And (Controls.Find("rtbCard" & c & "O3", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & c & "O3", True)(0).BackColor = Color.DodgerBlue) And (Controls.Find("rtbCard" & c & "O5", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & c & "O5", True)(0).BackColor = Color.DodgerBlue) Then
                    ' Squares turned blue by another shape still count as marked here. If CGame
                    ' already recorded its shape on this card, B1, B3, B5, N1, N5, O1 and O5 are
                    ' blue from that win. Red I2, I4, N3, G2, G4 and O3 are then enough to
                    ' complete the checkerboard.
                    Controls.Find("rtbCard" & c & "B1", True)(0).BackColor = Color.DodgerBlue
                    Controls.Find("rtbCard" & c & "B3", True)(0).BackColor = Color.DodgerBlue
                    Controls.Find("rtbCard" & c & "B5", True)(0).BackColor = Color.DodgerBlue
                    Controls.Find("rtbCard" & c & "I2", True)(0).BackColor = Color.DodgerBlue
                    Controls.Find("rtbCard" & c & "I4", True)(0).BackColor = Color.DodgerBlue
                    Controls.Find("rtbCard" & c & "N1", True)(0).BackColor = Color.DodgerBlue
                    Controls.Find("rtbCard" & c & "N3", True)(0).BackColor = Color.DodgerBlue
                    ' N3 also gets a dodger blue ForeColor, so its text takes the same color as
                    ' its background. The other squares keep their text color.
                    Controls.Find("rtbCard" & c & "N3", True)(0).ForeColor = Color.DodgerBlue
                    Controls.Find("rtbCard" & c & "N5", True)(0).BackColor = Color.DodgerBlue
                    Controls.Find("rtbCard" & c & "G2", True)(0).BackColor = Color.DodgerBlue
                    Controls.Find("rtbCard" & c & "G4", True)(0).BackColor = Color.DodgerBlue
                    Controls.Find("rtbCard" & c & "O1", True)(0).BackColor = Color.DodgerBlue
                    Controls.Find("rtbCard" & c & "O3", True)(0).BackColor = Color.DodgerBlue
                    Controls.Find("rtbCard" & c & "O5", True)(0).BackColor = Color.DodgerBlue
                    ' Shares flagBingo with CGame, so the flag alone does not tell which of the
                    ' two shapes was completed.
                    flagBingo = True
                End If
yeahyah:
            End If
        Next
    End Sub

End Class
