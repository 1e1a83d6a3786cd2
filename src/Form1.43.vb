' Checks registered cards for several win patterns. Each card cell is a control found by a name
' built from "rtbCard", the card number, an entry of bingoArr or a fixed column letter, and a row
' digit. A cell counts as marked when its BackColor is Red or DodgerBlue. When a card completes a
' pattern, its Red cells are recolored DodgerBlue and the shared flagJackpot or flagBingo is set
' to True. Only cards 1 to 10 whose "lblRegisterCard" label reads "Card Registered" are examined,
' no method stops at the first winning card, and none of them clears a flag.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' A card wins here when exactly 25 of its checked cells are Red or DodgerBlue. Nothing skips a
    ''' card that has already won, so a card that is fully DodgerBlue counts 25 again and sets
    ''' flagJackpot on every call.
    ''' </summary>
    Private Sub BlackOutJackpot()
        For cardNum As Integer = 1 To 10
            ' Find with searchAllChildren True also searches nested containers. Indexing with (0)
            ' throws IndexOutOfRangeException when no control has that name, so every label and
            ' cell name built in these methods must exist on the form.
            If Me.Controls.Find("lblRegisterCard" & cardNum, True)(0).Text = "Card Registered" Then
                ' The counter is reset for each card, so marks from one card never carry over into
                ' the next.
                Dim counter As Integer = 0
                For Each value In bingoArr
                    For i As Integer = 1 To 5
                        ' A cell adds one to the counter if either color matches. VB's Or
                        ' evaluates both Find calls even when the first comparison is already
                        ' True.
                        If Me.Controls.Find("rtbCard" & cardNum & value & i.ToString(), True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & cardNum & value & i.ToString(), True)(0).BackColor = Color.DodgerBlue Then
                            counter += 1
                        End If
                    Next
                Next
                ' The test is for equality, so with 24 marked cells the card is passed over, and
                ' only a count of exactly 25 recolors it and sets the flag.
                If counter = 25 Then
                    For Each value In bingoArr
                        For i As Integer = 1 To 5
                            ' Only Red cells are changed, so cells that are already DodgerBlue
                            ' keep their color.
                            If Me.Controls.Find("rtbCard" & cardNum & value & i.ToString(), True)(0).BackColor = Color.Red Then
                                Me.Controls.Find("rtbCard" & cardNum & value & i.ToString(), True)(0).BackColor = Color.DodgerBlue
                            End If
                        Next
                    Next
                    ' N3 is recolored whatever its earlier color was. Setting its ForeColor to the
                    ' same color as its BackColor makes its text blend into the background.
                    Me.Controls.Find("rtbCard" & cardNum & "N3", True)(0).BackColor = Color.DodgerBlue
                    Me.Controls.Find("rtbCard" & cardNum & "N3", True)(0).ForeColor = Color.DodgerBlue
                    ' flagJackpot is state shared with other members of Form1. It is only ever set
                    ' here, never reset.
                    flagJackpot = True
                End If
            End If
        Next
    End Sub
    ''' <summary>
    ''' This uses the same scan as BlackOutJackpot but wins on exactly 24 marked cells and sets
    ''' flagBingo instead.
    ''' </summary>
    Private Sub DoubleDozen()
        For cardNum As Integer = 1 To 10
            If Me.Controls.Find("lblRegisterCard" & cardNum, True)(0).Text = "Card Registered" Then
                Dim counter As Integer = 0
                For Each value In bingoArr
                    For i As Integer = 1 To 5
                        If Me.Controls.Find("rtbCard" & cardNum & value & i.ToString(), True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & cardNum & value & i.ToString(), True)(0).BackColor = Color.DodgerBlue Then
                            counter += 1
                        End If
                    Next
                Next
                ' Both 23 and 25 marked cells fail this test, so a card with every cell marked
                ' does not trigger this method.
                If counter = 24 Then
                    For Each value In bingoArr
                        For i As Integer = 1 To 5
                            If Me.Controls.Find("rtbCard" & cardNum & value & i.ToString(), True)(0).BackColor = Color.Red Then
                                Me.Controls.Find("rtbCard" & cardNum & value & i.ToString(), True)(0).BackColor = Color.DodgerBlue
                            End If
                        Next
                    Next
                    ' As in BlackOutJackpot, N3 is forced to DodgerBlue in both its colors whether
                    ' or not it was marked.
                    Me.Controls.Find("rtbCard" & cardNum & "N3", True)(0).BackColor = Color.DodgerBlue
                    Me.Controls.Find("rtbCard" & cardNum & "N3", True)(0).ForeColor = Color.DodgerBlue
                    flagBingo = True
                End If
            End If
        Next
    End Sub
    ''' <summary>
    ''' The 24-cell test and the recoloring are the same as in DoubleDozen. A match here sets
    ''' flagJackpot rather than flagBingo.
    ''' </summary>
    Private Sub DoubleDozenJackpot()
        For cardNum As Integer = 1 To 10
            If Me.Controls.Find("lblRegisterCard" & cardNum, True)(0).Text = "Card Registered" Then
                Dim counter As Integer = 0
                For Each value In bingoArr
                    For i As Integer = 1 To 5
                        If Me.Controls.Find("rtbCard" & cardNum & value & i.ToString(), True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & cardNum & value & i.ToString(), True)(0).BackColor = Color.DodgerBlue Then
                            counter += 1
                        End If
                    Next
                Next
                If counter = 24 Then
                    For Each value In bingoArr
                        For i As Integer = 1 To 5
                            If Me.Controls.Find("rtbCard" & cardNum & value & i.ToString(), True)(0).BackColor = Color.Red Then
                                Me.Controls.Find("rtbCard" & cardNum & value & i.ToString(), True)(0).BackColor = Color.DodgerBlue
                            End If
                        Next
                    Next
                    Me.Controls.Find("rtbCard" & cardNum & "N3", True)(0).BackColor = Color.DodgerBlue
                    Me.Controls.Find("rtbCard" & cardNum & "N3", True)(0).ForeColor = Color.DodgerBlue
                    ' The same card can satisfy both DoubleDozen and this method, and then each
                    ' sets its own flag.
                    flagJackpot = True
                End If
            End If
        Next
    End Sub
    ''' <summary>
    ''' This checks fifteen fixed cells, I1 to I5, N1 to N5 and G1 to G5, by literal name rather
    ''' than through bingoArr.
    ''' </summary>
    Private Sub GINGame()
        For cardNum As Integer = 1 To 10
            If Me.Controls.Find("lblRegisterCard" & cardNum, True)(0).Text = "Card Registered" Then
                ' If all fifteen cells are already DodgerBlue, the empty Then branch does nothing.
                ' A card that has already been recolored therefore does not set flagBingo again.
                ' VB's And still evaluates every Find in the condition.
                If Me.Controls.Find("rtbCard" & cardNum & "I1", True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & cardNum & "I2", True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & cardNum & "I3", True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & cardNum & "I4", True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & cardNum & "I5", True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & cardNum & "N1", True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & cardNum & "N2", True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & cardNum & "N3", True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & cardNum & "N4", True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & cardNum & "N5", True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & cardNum & "G1", True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & cardNum & "G2", True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & cardNum & "G3", True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & cardNum & "G4", True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & cardNum & "G5", True)(0).BackColor = Color.DodgerBlue Then
                Else
                    ' For example, if fourteen cells are DodgerBlue and I3 is Red, the first test
                    ' fails and this one passes, so the card is recolored and flagged. If any one
                    ' cell has another color, nothing happens.
                    If (Me.Controls.Find("rtbCard" & cardNum & "I1", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & cardNum & "I1", True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & cardNum & "I2", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & cardNum & "I2", True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & cardNum & "I3", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & cardNum & "I3", True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & cardNum & "I4", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & cardNum & "I4", True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & cardNum & "I5", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & cardNum & "I5", True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & cardNum & "N1", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & cardNum & "N1", True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & cardNum & "N2", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & cardNum & "N2", True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & cardNum & "N3", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & cardNum & "N3", True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & cardNum & "N4", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & cardNum & "N4", True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & cardNum & "N5", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & cardNum & "N5", True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & cardNum & "G1", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & cardNum & "G1", True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & cardNum & "G2", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & cardNum & "G2", True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & cardNum & "G3", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & cardNum & "G3", True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & cardNum & "G4", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & cardNum & "G4", True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & cardNum & "G5", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & cardNum & "G5", True)(0).BackColor = Color.DodgerBlue) Then
                        ' All fifteen cells are set to DodgerBlue unconditionally, including cells
                        ' that were already that color.
                        Me.Controls.Find("rtbCard" & cardNum & "I1", True)(0).BackColor = Color.DodgerBlue
                        Me.Controls.Find("rtbCard" & cardNum & "I2", True)(0).BackColor = Color.DodgerBlue
                        Me.Controls.Find("rtbCard" & cardNum & "I3", True)(0).BackColor = Color.DodgerBlue
                        Me.Controls.Find("rtbCard" & cardNum & "I4", True)(0).BackColor = Color.DodgerBlue
                        Me.Controls.Find("rtbCard" & cardNum & "I5", True)(0).BackColor = Color.DodgerBlue
                        Me.Controls.Find("rtbCard" & cardNum & "N1", True)(0).BackColor = Color.DodgerBlue
                        Me.Controls.Find("rtbCard" & cardNum & "N2", True)(0).BackColor = Color.DodgerBlue
                        Me.Controls.Find("rtbCard" & cardNum & "N3", True)(0).BackColor = Color.DodgerBlue
                        ' The ForeColor of N3 is matched to its BackColor, as in the other
                        ' methods, so its text blends into the background.
                        Me.Controls.Find("rtbCard" & cardNum & "N3", True)(0).ForeColor = Color.DodgerBlue
                        Me.Controls.Find("rtbCard" & cardNum & "N4", True)(0).BackColor = Color.DodgerBlue
                        Me.Controls.Find("rtbCard" & cardNum & "N5", True)(0).BackColor = Color.DodgerBlue
                        Me.Controls.Find("rtbCard" & cardNum & "G1", True)(0).BackColor = Color.DodgerBlue
                        Me.Controls.Find("rtbCard" & cardNum & "G2", True)(0).BackColor = Color.DodgerBlue
                        Me.Controls.Find("rtbCard" & cardNum & "G3", True)(0).BackColor = Color.DodgerBlue
                        Me.Controls.Find("rtbCard" & cardNum & "G4", True)(0).BackColor = Color.DodgerBlue
                        Me.Controls.Find("rtbCard" & cardNum & "G5", True)(0).BackColor = Color.DodgerBlue
                        ' flagBingo is the same field that DoubleDozen sets, so after it is True
                        ' the code here cannot tell which of the two patterns set it.
                        flagBingo = True
                    End If
                End If
            End If
        Next
    End Sub
End Class
