' For each registered card among up to ten, scans every column and every row of its five-by-five
' grid of rich text boxes, which are found by composed names. When all five cells of a line are
' marked red or blue but not yet all blue, it paints that line blue and sets the shared
' flagJackpot field. After the rows and columns of a card are checked, the diagonal check runs for
' the same card. Each composed name must match a control, or indexing the empty Find result
' throws.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    'Function to check bingo one easy line jackpot
    Private Sub OneEasyLineJackpot()
        ' Cards are numbered 1 to 10. An unregistered card is skipped entirely, including its
        ' diagonal check.
        For x As Integer = 1 To 10
            If Controls.Find("lblRegisterCard" & x, True)(0).Text = "Card Registered" Then
                ' bingoArr supplies the column letters. Each letter plus the numbers 1 to 5 names
                ' the column's five cells, e.g. card 3 with letter "I" gives rtbCard3I1 through
                ' rtbCard3I5.
                For Each ch As Object In bingoArr
                    ' A column that is already fully DodgerBlue was converted on an earlier call.
                    ' This empty branch leaves it and the flag as they are.
                    If Controls.Find("rtbCard" & x & ch & "1", True)(0).BackColor = Color.DodgerBlue And _
                        Controls.Find("rtbCard" & x & ch & "2", True)(0).BackColor = Color.DodgerBlue And _
                        Controls.Find("rtbCard" & x & ch & "3", True)(0).BackColor = Color.DodgerBlue And _
                        Controls.Find("rtbCard" & x & ch & "4", True)(0).BackColor = Color.DodgerBlue And _
                        Controls.Find("rtbCard" & x & ch & "5", True)(0).BackColor = Color.DodgerBlue Then

                    ElseIf (Controls.Find("rtbCard" & x & ch & "1", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & x & ch & "1", True)(0).BackColor = Color.DodgerBlue) And _
                        (Controls.Find("rtbCard" & x & ch & "2", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & x & ch & "2", True)(0).BackColor = Color.DodgerBlue) And _
                        (Controls.Find("rtbCard" & x & ch & "3", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & x & ch & "3", True)(0).BackColor = Color.DodgerBlue) And _
                        (Controls.Find("rtbCard" & x & ch & "4", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & x & ch & "4", True)(0).BackColor = Color.DodgerBlue) And _
                        (Controls.Find("rtbCard" & x & ch & "5", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & x & ch & "5", True)(0).BackColor = Color.DodgerBlue) Then
                        ' This branch is reached when all five cells are red or blue and at least
                        ' one is still red. The whole column is then painted blue.
                        Controls.Find("rtbCard" & x & ch & "1", True)(0).BackColor = Color.DodgerBlue
                        Controls.Find("rtbCard" & x & ch & "2", True)(0).BackColor = Color.DodgerBlue
                        Controls.Find("rtbCard" & x & ch & "3", True)(0).BackColor = Color.DodgerBlue

                        ' This matches only when the column letter is "N", so only the centre cell
                        ' also gets its text colour set to blue.
                        If Controls.Find("rtbCard" & x & ch & "3", True)(0).Name.Contains("rtbCard" & x & "N3") Then
                            Controls.Find("rtbCard" & x & ch & "3", True)(0).ForeColor = Color.DodgerBlue
                        End If

                        Controls.Find("rtbCard" & x & ch & "4", True)(0).BackColor = Color.DodgerBlue
                        Controls.Find("rtbCard" & x & ch & "5", True)(0).BackColor = Color.DodgerBlue
                        ' flagJackpot is form-level state. This method sets it but never clears
                        ' it.
                        flagJackpot = True
                    End If
                Next

                ' The row pass uses the fixed letters B, I, N, G, O with row number y instead of
                ' bingoArr, e.g. y = 2 checks rtbCardxB2 through rtbCardxO2.
                For y As Integer = 1 To 5
                    If Controls.Find("rtbCard" & x & "B" & y, True)(0).BackColor = Color.DodgerBlue And _
                        Controls.Find("rtbCard" & x & "I" & y, True)(0).BackColor = Color.DodgerBlue And _
                        Controls.Find("rtbCard" & x & "N" & y, True)(0).BackColor = Color.DodgerBlue And _
                        Controls.Find("rtbCard" & x & "G" & y, True)(0).BackColor = Color.DodgerBlue And _
                        Controls.Find("rtbCard" & x & "O" & y, True)(0).BackColor = Color.DodgerBlue Then

                    ElseIf (Controls.Find("rtbCard" & x & "B" & y, True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & x & "B" & y, True)(0).BackColor = Color.DodgerBlue) And _
                        (Controls.Find("rtbCard" & x & "I" & y, True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & x & "I" & y, True)(0).BackColor = Color.DodgerBlue) And _
                        (Controls.Find("rtbCard" & x & "N" & y, True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & x & "N" & y, True)(0).BackColor = Color.DodgerBlue) And _
                        (Controls.Find("rtbCard" & x & "G" & y, True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & x & "G" & y, True)(0).BackColor = Color.DodgerBlue) And _
                        (Controls.Find("rtbCard" & x & "O" & y, True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & x & "O" & y, True)(0).BackColor = Color.DodgerBlue) Then
                        Controls.Find("rtbCard" & x & "B" & y, True)(0).BackColor = Color.DodgerBlue
                        Controls.Find("rtbCard" & x & "I" & y, True)(0).BackColor = Color.DodgerBlue
                        Controls.Find("rtbCard" & x & "N" & y, True)(0).BackColor = Color.DodgerBlue

                        ' This is true only for y = 3, the same centre cell handled in the column
                        ' pass.
                        If Controls.Find("rtbCard" & x & "N" & y, True)(0).Name.Contains("rtbCard" & x & "N3") Then
                            Controls.Find("rtbCard" & x & "N" & y, True)(0).ForeColor = Color.DodgerBlue
                        End If

                        Controls.Find("rtbCard" & x & "G" & y, True)(0).BackColor = Color.DodgerBlue
                        Controls.Find("rtbCard" & x & "O" & y, True)(0).BackColor = Color.DodgerBlue
                        ' Any converted row or column sets the same flag, so a caller cannot tell
                        ' which line or card triggered it.
                        flagJackpot = True
                    End If

                Next

                ' This runs once per registered card, after all of that card's rows and columns
                ' have been converted.
                OneDiagonalLineJackpot()
            End If

        Next


    End Sub

End Class
