' Checks up to ten registered cards for fixed cell patterns and records a win in form-level flags.
' Each cell is a control found by name ("rtbCard", card number, column letter, row digit), and its
' BackColor holds its state: Red or DodgerBlue counts as marked, and DodgerBlue also marks a cell
' already claimed by a win. When a card's pattern is fully marked, the method repaints those cells
' DodgerBlue and sets flagBingo or flagJackpot, so a later call finds the pattern all blue and
' skips it. ZGame and ZGameJackpot test the same thirteen cells, while the TwistedPostageStamp
' methods test a two-by-two block; none of them clears a flag.
Imports System.Media
Imports System.Windows.Forms.VisualStyles.VisualStyleElement
Partial Public Class Form1
    Inherits System.Windows.Forms.Form




    Private Sub ZGame()


        ' Count always runs 1 to 10, and every lookup below takes element (0) of the Find result,
        ' so a missing label or cell control for any card number raises IndexOutOfRangeException
        ' rather than skipping that card.
        For Count = 1 To 10 'go through every board that is registered 
            ' Exact string comparison: any other label text, including an empty one, leaves the
            ' card unchecked.
            If Me.Controls.Find("lblRegisterCard" & Count, True)(0).Text = "Card Registered" Then 'Find every card that is regsitered
                If Me.Controls.Find("rtbCard" & Count & "B1", True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & Count & "B5", True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & Count & "I1", True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & Count & "I4", True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & Count & "I5", True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & Count & "N1", True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & Count & "N3", True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & Count & "N5", True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & Count & "G1", True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & Count & "G2", True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & Count & "G5", True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & Count & "O1", True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & Count & "O5", True)(0).BackColor = Color.DodgerBlue Then
                    ' All thirteen cells already blue means this card won the pattern on an
                    ' earlier call, so it is passed over without setting the flag again.
                    Continue For
                ElseIf (Me.Controls.Find("rtbCard" & Count & "B1", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & Count & "B1", True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & Count & "B5", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & Count & "B5", True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & Count & "I1", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & Count & "I1", True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & Count & "I4", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & Count & "I4", True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & Count & "I5", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & Count & "I5", True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & Count & "N1", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & Count & "N1", True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & Count & "N3", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & Count & "N3", True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & Count & "N5", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & Count & "N5", True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & Count & "G1", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & Count & "G1", True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & Count & "G2", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & Count & "G2", True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & Count & "G5", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & Count & "G5", True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & Count & "O1", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & Count & "O1", True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & Count & "O5", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & Count & "O5", True)(0).BackColor = Color.DodgerBlue) Then
                    ' Reached when every cell is Red or DodgerBlue but not all are blue. Example:
                    ' B1 and I1 are blue from a TwistedPostageStampTL win and the other eleven
                    ' cells are Red, so the card qualifies; one cell of any other color fails it.
                    ' The tests use And, not AndAlso, so every Find call runs even after a false
                    ' term.
                    Me.Controls.Find("rtbCard" & Count & "B1", True)(0).BackColor = Color.DodgerBlue
                    Me.Controls.Find("rtbCard" & Count & "B5", True)(0).BackColor = Color.DodgerBlue
                    Me.Controls.Find("rtbCard" & Count & "I1", True)(0).BackColor = Color.DodgerBlue
                    Me.Controls.Find("rtbCard" & Count & "I4", True)(0).BackColor = Color.DodgerBlue
                    Me.Controls.Find("rtbCard" & Count & "I5", True)(0).BackColor = Color.DodgerBlue
                    Me.Controls.Find("rtbCard" & Count & "N1", True)(0).BackColor = Color.DodgerBlue
                    Me.Controls.Find("rtbCard" & Count & "N3", True)(0).BackColor = Color.DodgerBlue
                    ' Gives N3 a text color equal to its new background, so its text no longer
                    ' shows; the postage stamp methods leave ForeColor alone.
                    Me.Controls.Find("rtbCard" & Count & "N3", True)(0).ForeColor = Color.DodgerBlue
                    Me.Controls.Find("rtbCard" & Count & "N5", True)(0).BackColor = Color.DodgerBlue
                    Me.Controls.Find("rtbCard" & Count & "G1", True)(0).BackColor = Color.DodgerBlue
                    Me.Controls.Find("rtbCard" & Count & "G2", True)(0).BackColor = Color.DodgerBlue
                    Me.Controls.Find("rtbCard" & Count & "G5", True)(0).BackColor = Color.DodgerBlue
                    Me.Controls.Find("rtbCard" & Count & "O1", True)(0).BackColor = Color.DodgerBlue
                    Me.Controls.Find("rtbCard" & Count & "O5", True)(0).BackColor = Color.DodgerBlue
                    ' Set if any card qualifies on this call; the loop still checks and repaints
                    ' the remaining cards. Nothing here sets it back to False, so a True from an
                    ' earlier call persists.
                    flagBingo = True
                End If
            End If
        Next

    End Sub

    ''' <summary>
    ''' Same cells, branches and repainting as ZGame, with flagJackpot set in place of flagBingo.
    ''' Because both methods paint the same thirteen cells blue, whichever of the two runs first on
    ''' a card claims it, and the other then takes the all-blue branch and leaves its flag
    ''' unchanged.
    ''' </summary>
    Private Sub ZGameJackpot()
        For Count = 1 To 10 'go through every board that is registered - This sub is for checking to see if the card has a jackpot
            ' Same registration test as ZGame: exact text, and a missing label control for cards 1
            ' to 10 throws.
            If Me.Controls.Find("lblRegisterCard" & Count, True)(0).Text = "Card Registered" Then 'Find every card that is regsitered
                If Me.Controls.Find("rtbCard" & Count & "B1", True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & Count & "B5", True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & Count & "I1", True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & Count & "I4", True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & Count & "I5", True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & Count & "N1", True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & Count & "N3", True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & Count & "N5", True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & Count & "G1", True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & Count & "G2", True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & Count & "G5", True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & Count & "O1", True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & Count & "O5", True)(0).BackColor = Color.DodgerBlue Then
                    ' Pattern already claimed, by this method or by ZGame, so the card is skipped.
                    Continue For
                ElseIf (Me.Controls.Find("rtbCard" & Count & "B1", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & Count & "B1", True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & Count & "B5", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & Count & "B5", True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & Count & "I1", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & Count & "I1", True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & Count & "I4", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & Count & "I4", True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & Count & "I5", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & Count & "I5", True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & Count & "N1", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & Count & "N1", True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & Count & "N3", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & Count & "N3", True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & Count & "N5", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & Count & "N5", True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & Count & "G1", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & Count & "G1", True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & Count & "G2", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & Count & "G2", True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & Count & "G5", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & Count & "G5", True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & Count & "O1", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & Count & "O1", True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & Count & "O5", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & Count & "O5", True)(0).BackColor = Color.DodgerBlue) Then
                    ' Every cell is Red or blue with at least one still Red; painting all thirteen
                    ' blue makes the next call skip this card.
                    Me.Controls.Find("rtbCard" & Count & "B1", True)(0).BackColor = Color.DodgerBlue
                    Me.Controls.Find("rtbCard" & Count & "B5", True)(0).BackColor = Color.DodgerBlue
                    Me.Controls.Find("rtbCard" & Count & "I1", True)(0).BackColor = Color.DodgerBlue
                    Me.Controls.Find("rtbCard" & Count & "I4", True)(0).BackColor = Color.DodgerBlue
                    Me.Controls.Find("rtbCard" & Count & "I5", True)(0).BackColor = Color.DodgerBlue
                    Me.Controls.Find("rtbCard" & Count & "N1", True)(0).BackColor = Color.DodgerBlue
                    Me.Controls.Find("rtbCard" & Count & "N3", True)(0).BackColor = Color.DodgerBlue
                    ' As in ZGame, hides the N3 text by matching its color to the background.
                    Me.Controls.Find("rtbCard" & Count & "N3", True)(0).ForeColor = Color.DodgerBlue
                    Me.Controls.Find("rtbCard" & Count & "N5", True)(0).BackColor = Color.DodgerBlue
                    Me.Controls.Find("rtbCard" & Count & "G1", True)(0).BackColor = Color.DodgerBlue
                    Me.Controls.Find("rtbCard" & Count & "G2", True)(0).BackColor = Color.DodgerBlue
                    Me.Controls.Find("rtbCard" & Count & "G5", True)(0).BackColor = Color.DodgerBlue
                    Me.Controls.Find("rtbCard" & Count & "O1", True)(0).BackColor = Color.DodgerBlue
                    Me.Controls.Find("rtbCard" & Count & "O5", True)(0).BackColor = Color.DodgerBlue
                    ' Only ever set to True here; it is never cleared inside this method.
                    flagJackpot = True
                End If
            End If
        Next
    End Sub

    ''' <summary>
    ''' Tests the block formed by columns G and O at rows 1 and 2. G1, G2 and O1 are also in the
    ''' ZGame pattern, so after a ZGame win those three are already blue and a Red O2 alone
    ''' completes this block.
    ''' </summary>
    Private Sub TwistedPostageStampTR()

        ' Same fixed range of ten cards, and the same exception when a named control is missing.
        For Count = 1 To 10 'Go through every board registered
            If Me.Controls.Find("lblRegisterCard" & Count, True)(0).Text = "Card Registered" Then 'Go through every board registered
                ' Only these four cells matter here; the state of the rest of the card is ignored.
                If Me.Controls.Find("rtbCard" & Count & "G1", True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & Count & "G2", True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & Count & "O1", True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & Count & "O2", True)(0).BackColor = Color.DodgerBlue Then
                    ' All four already blue: the block was claimed earlier, so no new win is
                    ' recorded.
                    Continue For
                ElseIf (Me.Controls.Find("rtbCard" & Count & "G1", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & Count & "G1", True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & Count & "G2", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & Count & "G2", True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & Count & "O1", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & Count & "O1", True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & Count & "O2", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & Count & "O2", True)(0).BackColor = Color.DodgerBlue) Then
                    ' Each of the four cells is Red or blue and at least one was Red; the blue
                    ' repaint stops this block from being counted again on later calls.
                    Me.Controls.Find("rtbCard" & Count & "G1", True)(0).BackColor = Color.DodgerBlue
                    Me.Controls.Find("rtbCard" & Count & "G2", True)(0).BackColor = Color.DodgerBlue
                    Me.Controls.Find("rtbCard" & Count & "O1", True)(0).BackColor = Color.DodgerBlue
                    Me.Controls.Find("rtbCard" & Count & "O2", True)(0).BackColor = Color.DodgerBlue
                    ' Shares flagBingo with ZGame and TwistedPostageStampTL, so the flag alone
                    ' does not show which pattern or which card won.
                    flagBingo = True
                End If
            End If
        Next
    End Sub
    Private Sub TwistedPostageStampTL()

        ' Loops over card numbers 1 to 10 like the other checks, relying on each named control
        ' existing.
        For Count = 1 To 10 'Go through every board registered
            If Me.Controls.Find("lblRegisterCard" & Count, True)(0).Text = "Card Registered" Then 'Go through every board registered
                ' Four blue cells mean the block was claimed earlier, so the card is skipped.
                If Me.Controls.Find("rtbCard" & Count & "B1", True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & Count & "B2", True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & Count & "I1", True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & Count & "I2", True)(0).BackColor = Color.DodgerBlue Then
                    ' Skipping here keeps a claimed block from setting the flag again on every
                    ' later call.
                    Continue For
                ElseIf (Me.Controls.Find("rtbCard" & Count & "B1", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & Count & "B1", True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & Count & "B2", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & Count & "B2", True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & Count & "I1", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & Count & "I1", True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & Count & "I2", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & Count & "I2", True)(0).BackColor = Color.DodgerBlue) Then
                    ' Reached when every one of B1, B2, I1 and I2 is Red or blue but not all blue;
                    ' repainting claims the block.
                    Me.Controls.Find("rtbCard" & Count & "B1", True)(0).BackColor = Color.DodgerBlue
                    Me.Controls.Find("rtbCard" & Count & "B2", True)(0).BackColor = Color.DodgerBlue
                    Me.Controls.Find("rtbCard" & Count & "I1", True)(0).BackColor = Color.DodgerBlue
                    Me.Controls.Find("rtbCard" & Count & "I2", True)(0).BackColor = Color.DodgerBlue
                    ' Same shared flag as the other non-jackpot checks; it stays True until
                    ' something outside these methods clears it.
                    flagBingo = True
                End If
            End If
        Next
    End Sub
End Class
