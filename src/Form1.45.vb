' Checks each of ten registered cards for a completed outer square: the 16 border cells of a
' five-by-five grid, made of the full B and O columns plus rows 1 and 5 of I, N and G. Each cell
' is found by building a control name from the card number and its column-row code, and the cell's
' BackColor is both what the code reads and what it writes. A card qualifies when every border
' cell is Red or DodgerBlue but not every one is already DodgerBlue. A qualifying card gets its
' whole border repainted DodgerBlue and raises a flag: flagBingo for the plain check, flagJackpot
' for the jackpot check. That repaint is what keeps a card from counting twice on later calls.
Option Explicit On

Partial Public Class Form1
    Inherits Form

    ''' <summary>
    ''' Scans cards 1 through 10 and, for each registered card whose border qualifies, repaints the
    ''' border and sets flagBingo. Several cards can qualify in one pass. The flag is only ever set
    ''' to True here and nothing in this routine clears it, so it stays True until other code resets
    ''' it.
    ''' </summary>
    Private Sub OutsideSquare()
        ' i is spliced into every control name, so card 3 reads lblRegisterCard3 and rtbCard3B1
        ' through rtbCard3G5. The form must hold every one of these names, because indexing (0) on
        ' an empty Find result throws.
        For i = 1 To 10
            ' Only cards whose label text is exactly "Card Registered" are checked. Under the
            ' default Option Compare Binary the match is case-sensitive, so any other text skips
            ' the card.
            If Me.Controls.Find("lblRegisterCard" & i, True)(0).Text = "Card Registered" Then
                ' If all 16 border cells are already DodgerBlue, the square was already claimed,
                ' so the empty Then branch leaves the card alone and the flag is not raised again.
                ' VB's And does not short-circuit, so every Find in this condition runs even after
                ' one cell has failed.
                If Me.Controls.Find("rtbCard" & i & "B1", True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & i & "B2", True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & i & "B3", True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & i & "B4", True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & i & "B5", True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & i & "O1", True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & i & "O2", True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & i & "O3", True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & i & "O4", True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & i & "O5", True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & i & "I1", True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & i & "N1", True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & i & "G1", True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & i & "I5", True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & i & "N5", True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & i & "G5", True)(0).BackColor = Color.DodgerBlue Then
                Else
                    ' A cell passes when it is Red or DodgerBlue, and any other color fails the
                    ' whole card. For example, 15 Red cells and one DodgerBlue cell pass, while 15
                    ' Red cells and one White cell fail. Color equality also compares how the
                    ' color was created, so a cell set with Color.FromArgb to the same red would
                    ' not equal Color.Red.
                    If (Me.Controls.Find("rtbCard" & i & "B1", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & i & "B1", True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & i & "B2", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & i & "B2", True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & i & "B3", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & i & "B3", True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & i & "B4", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & i & "B4", True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & i & "B5", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & i & "B5", True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & i & "O1", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & i & "O1", True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & i & "O2", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & i & "O2", True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & i & "O3", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & i & "O3", True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & i & "O4", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & i & "O4", True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & i & "O5", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & i & "O5", True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & i & "I1", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & i & "I1", True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & i & "N1", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & i & "N1", True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & i & "G1", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & i & "G1", True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & i & "I5", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & i & "I5", True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & i & "N5", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & i & "N5", True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & i & "G5", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & i & "G5", True)(0).BackColor = Color.DodgerBlue) Then
                        ' Repainting the whole border, Red cells included, puts the card into the
                        ' all-DodgerBlue state that the first test skips, so the same square is
                        ' not reported again.
                        Me.Controls.Find("rtbCard" & i & "B1", True)(0).BackColor = Color.DodgerBlue
                        Me.Controls.Find("rtbCard" & i & "B2", True)(0).BackColor = Color.DodgerBlue
                        Me.Controls.Find("rtbCard" & i & "B3", True)(0).BackColor = Color.DodgerBlue
                        Me.Controls.Find("rtbCard" & i & "B4", True)(0).BackColor = Color.DodgerBlue
                        Me.Controls.Find("rtbCard" & i & "B5", True)(0).BackColor = Color.DodgerBlue
                        Me.Controls.Find("rtbCard" & i & "O1", True)(0).BackColor = Color.DodgerBlue
                        Me.Controls.Find("rtbCard" & i & "O2", True)(0).BackColor = Color.DodgerBlue
                        Me.Controls.Find("rtbCard" & i & "O3", True)(0).BackColor = Color.DodgerBlue
                        Me.Controls.Find("rtbCard" & i & "O4", True)(0).BackColor = Color.DodgerBlue
                        Me.Controls.Find("rtbCard" & i & "O5", True)(0).BackColor = Color.DodgerBlue
                        Me.Controls.Find("rtbCard" & i & "I1", True)(0).BackColor = Color.DodgerBlue
                        Me.Controls.Find("rtbCard" & i & "N1", True)(0).BackColor = Color.DodgerBlue
                        Me.Controls.Find("rtbCard" & i & "G1", True)(0).BackColor = Color.DodgerBlue
                        Me.Controls.Find("rtbCard" & i & "I5", True)(0).BackColor = Color.DodgerBlue
                        Me.Controls.Find("rtbCard" & i & "N5", True)(0).BackColor = Color.DodgerBlue
                        Me.Controls.Find("rtbCard" & i & "G5", True)(0).BackColor = Color.DodgerBlue

                        ' Set only after the repaint. A caller reading flagBingo sees True if at
                        ' least one card completed its square during this call, or during an
                        ' earlier call whose flag was never reset.
                        flagBingo = True
                    End If
                End If
            End If
        Next
    End Sub

    ''' <summary>
    ''' Runs the same border scan and repaint as OutsideSquare but raises flagJackpot instead of
    ''' flagBingo. Both routines repaint the same cells, so whichever runs first on a qualifying
    ''' card claims it. The other routine then sees an all-DodgerBlue border and skips that card.
    ''' </summary>
    Private Sub OutsideSquareJackpot()
        For i = 1 To 10
            ' Same registration gate as the plain check: for an unregistered card, no border cell
            ' is read.
            If Me.Controls.Find("lblRegisterCard" & i, True)(0).Text = "Card Registered" Then
                ' An already-claimed border is skipped, whether this routine or OutsideSquare
                ' claimed it.
                If Me.Controls.Find("rtbCard" & i & "B1", True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & i & "B2", True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & i & "B3", True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & i & "B4", True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & i & "B5", True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & i & "O1", True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & i & "O2", True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & i & "O3", True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & i & "O4", True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & i & "O5", True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & i & "I1", True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & i & "N1", True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & i & "G1", True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & i & "I5", True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & i & "N5", True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & i & "G5", True)(0).BackColor = Color.DodgerBlue Then
                Else
                    ' Tests the same 16 cells in the same order as the plain check. Adding or
                    ' removing a cell from the pattern needs the same change in this condition, in
                    ' the repaint list, and in both routines' all-DodgerBlue test.
                    If (Me.Controls.Find("rtbCard" & i & "B1", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & i & "B1", True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & i & "B2", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & i & "B2", True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & i & "B3", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & i & "B3", True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & i & "B4", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & i & "B4", True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & i & "B5", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & i & "B5", True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & i & "O1", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & i & "O1", True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & i & "O2", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & i & "O2", True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & i & "O3", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & i & "O3", True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & i & "O4", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & i & "O4", True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & i & "O5", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & i & "O5", True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & i & "I1", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & i & "I1", True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & i & "N1", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & i & "N1", True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & i & "G1", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & i & "G1", True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & i & "I5", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & i & "I5", True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & i & "N5", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & i & "N5", True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & i & "G5", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & i & "G5", True)(0).BackColor = Color.DodgerBlue) Then
                        ' After this repaint the square counts as claimed for both the jackpot
                        ' check and the plain check.
                        Me.Controls.Find("rtbCard" & i & "B1", True)(0).BackColor = Color.DodgerBlue
                        Me.Controls.Find("rtbCard" & i & "B2", True)(0).BackColor = Color.DodgerBlue
                        Me.Controls.Find("rtbCard" & i & "B3", True)(0).BackColor = Color.DodgerBlue
                        Me.Controls.Find("rtbCard" & i & "B4", True)(0).BackColor = Color.DodgerBlue
                        Me.Controls.Find("rtbCard" & i & "B5", True)(0).BackColor = Color.DodgerBlue
                        Me.Controls.Find("rtbCard" & i & "O1", True)(0).BackColor = Color.DodgerBlue
                        Me.Controls.Find("rtbCard" & i & "O2", True)(0).BackColor = Color.DodgerBlue
                        Me.Controls.Find("rtbCard" & i & "O3", True)(0).BackColor = Color.DodgerBlue
                        Me.Controls.Find("rtbCard" & i & "O4", True)(0).BackColor = Color.DodgerBlue
                        Me.Controls.Find("rtbCard" & i & "O5", True)(0).BackColor = Color.DodgerBlue
                        Me.Controls.Find("rtbCard" & i & "I1", True)(0).BackColor = Color.DodgerBlue
                        Me.Controls.Find("rtbCard" & i & "N1", True)(0).BackColor = Color.DodgerBlue
                        Me.Controls.Find("rtbCard" & i & "G1", True)(0).BackColor = Color.DodgerBlue
                        Me.Controls.Find("rtbCard" & i & "I5", True)(0).BackColor = Color.DodgerBlue
                        Me.Controls.Find("rtbCard" & i & "N5", True)(0).BackColor = Color.DodgerBlue
                        Me.Controls.Find("rtbCard" & i & "G5", True)(0).BackColor = Color.DodgerBlue

                        ' Like flagBingo, this flag is set here but never cleared by this routine.
                        flagJackpot = True
                    End If
                End If
            End If
        Next
    End Sub

End Class
