' Scans up to ten cards for winning patterns and marks them by recoloring cells. Each card is a
' grid of RichTextBox controls found by name: "rtbCard", the card number J, an element of
' bingoArr, and a row digit from 1 to 5. A cell qualifies when its BackColor is Red or DodgerBlue.
' A pattern that is found is repainted DodgerBlue and raises flagBingo or flagJackpot, form fields
' that these methods only ever set to True. Every check skips cards whose lblRegisterCard label
' does not read "Card Registered", and each Jackpot method repeats its counterpart except for the
' flag it sets.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    Private Sub OneVerticalLine()

        ' J walks card numbers 1 to 10. Each card needs a lblRegisterCardJ label, because
        ' Controls.Find returns an empty array for a missing name and indexing (0) would then
        ' throw.
        Dim J As Integer = 1
        Dim str As Object


        Do While J < 11

            'add another check to see if this card is registered or not
            If Controls.Find("lblRegisterCard" & J, True)(0).Text = "Card Registered" Then
                For Each str In bingoArr
                    ' A group of five that is already all DodgerBlue is left alone, so a line
                    ' found on an earlier call does not raise flagBingo again. Only a group that
                    ' is all Red, or mixes Red with DodgerBlue, is taken.
                    If (Controls.Find("rtbCard" & J & str & "1", True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" & J & str & "2", True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" & J & str & "3", True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" & J & str & "4", True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" & J & str & "5", True)(0).BackColor = Color.DodgerBlue) Then

                    ElseIf (Controls.Find("rtbCard" & J & str & "1", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & J & str & "1", True)(0).BackColor = Color.DodgerBlue) And (Controls.Find("rtbCard" & J & str & "2", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & J & str & "2", True)(0).BackColor = Color.DodgerBlue) And (Controls.Find("rtbCard" & J & str & "3", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & J & str & "3", True)(0).BackColor = Color.DodgerBlue) And (Controls.Find("rtbCard" & J & str & "4", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & J & str & "4", True)(0).BackColor = Color.DodgerBlue) And (Controls.Find("rtbCard" & J & str & "5", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & J & str & "5", True)(0).BackColor = Color.DodgerBlue) Then
                        Controls.Find("rtbCard" & J & str & "1", True)(0).BackColor = Color.DodgerBlue
                        Controls.Find("rtbCard" & J & str & "2", True)(0).BackColor = Color.DodgerBlue
                        Controls.Find("rtbCard" & J & str & "3", True)(0).BackColor = Color.DodgerBlue
                        ' Only the control named rtbCard{J}N3 also has its ForeColor matched to
                        ' the new background. For J = 2 that is rtbCard2N3.
                        If Controls.Find("rtbCard" & J & str & "3", True)(0).Name.Contains("rtbCard" & J & "N3") Then
                            Controls.Find("rtbCard" & J & str & "3", True)(0).ForeColor = Color.DodgerBlue
                        End If
                        Controls.Find("rtbCard" & J & str & "4", True)(0).BackColor = Color.DodgerBlue
                        Controls.Find("rtbCard" & J & str & "5", True)(0).BackColor = Color.DodgerBlue
                        ' The flag is raised once per newly completed group and is never cleared
                        ' here.
                        flagBingo = True
                    End If

                Next
            End If
            J = J + 1

        Loop

    End Sub


    Private Sub OneVerticalLineJackpot()

        Dim J As Integer = 1
        Dim str As Object


        Do While J < 11

            'add another check to see if this card is registered or not
            If Controls.Find("lblRegisterCard" & J, True)(0).Text = "Card Registered" Then
                For Each str In bingoArr
                    ' This is the same qualifying test as in OneVerticalLine; only the flag raised
                    ' below differs.
                    If (Controls.Find("rtbCard" & J & str & "1", True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" & J & str & "2", True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" & J & str & "3", True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" & J & str & "4", True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" & J & str & "5", True)(0).BackColor = Color.DodgerBlue) Then

                    ElseIf (Controls.Find("rtbCard" & J & str & "1", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & J & str & "1", True)(0).BackColor = Color.DodgerBlue) And (Controls.Find("rtbCard" & J & str & "2", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & J & str & "2", True)(0).BackColor = Color.DodgerBlue) And (Controls.Find("rtbCard" & J & str & "3", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & J & str & "3", True)(0).BackColor = Color.DodgerBlue) And (Controls.Find("rtbCard" & J & str & "4", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & J & str & "4", True)(0).BackColor = Color.DodgerBlue) And (Controls.Find("rtbCard" & J & str & "5", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & J & str & "5", True)(0).BackColor = Color.DodgerBlue) Then
                        Controls.Find("rtbCard" & J & str & "1", True)(0).BackColor = Color.DodgerBlue
                        Controls.Find("rtbCard" & J & str & "2", True)(0).BackColor = Color.DodgerBlue
                        Controls.Find("rtbCard" & J & str & "3", True)(0).BackColor = Color.DodgerBlue
                        If Controls.Find("rtbCard" & J & str & "3", True)(0).Name.Contains("rtbCard" & J & "N3") Then
                            Controls.Find("rtbCard" & J & str & "3", True)(0).ForeColor = Color.DodgerBlue
                        End If
                        Controls.Find("rtbCard" & J & str & "4", True)(0).BackColor = Color.DodgerBlue
                        Controls.Find("rtbCard" & J & str & "5", True)(0).BackColor = Color.DodgerBlue
                        flagJackpot = True
                    End If

                Next
            End If
            J = J + 1

        Loop

    End Sub


    ''' <summary>
    ''' rtb does not depend on J, so the loop only decides whether any registered card exists and
    ''' whether rtb's name matches some card's N3 name. With no card registered, nothing changes.
    ''' </summary>
    Private Sub OneSpot(ByVal rtb As RichTextBox)

        Dim J As Integer = 1


        Do While J < 11

            'add another check to see if this card is registered or not
            If Controls.Find("lblRegisterCard" & J, True)(0).Text = "Card Registered" Then
                ' Unlike the line checks, an rtb that is already DodgerBlue still raises flagBingo
                ' on every call.
                If rtb.BackColor = Color.Red Or rtb.BackColor = Color.DodgerBlue Then
                    rtb.BackColor = Color.DodgerBlue
                    If rtb.Name.Contains("rtbCard" & J & "N3") Then
                        rtb.ForeColor = Color.DodgerBlue
                    End If
                    flagBingo = True
                End If
            End If
            J = J + 1

        Loop


    End Sub


    ''' <summary>
    ''' This mirrors OneSpot cell for cell but raises flagJackpot instead of flagBingo.
    ''' </summary>
    Private Sub OneSpotJackpot(ByVal rtb As RichTextBox)

        Dim J As Integer = 1


        Do While J < 11

            'add another check to see if this card is registered or not
            If Controls.Find("lblRegisterCard" & J, True)(0).Text = "Card Registered" Then
                If rtb.BackColor = Color.Red Or rtb.BackColor = Color.DodgerBlue Then
                    rtb.BackColor = Color.DodgerBlue
                    If rtb.Name.Contains("rtbCard" & J & "N3") Then
                        rtb.ForeColor = Color.DodgerBlue
                    End If
                    flagJackpot = True
                End If
            End If
            J = J + 1

        Loop

    End Sub


    Private Sub rtbCard1N3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _
        rtbCard1N3.Click, rtbCard2N3.Click, rtbCard3N3.Click, rtbCard4N3.Click, rtbCard5N3.Click,
        rtbCard6N3.Click, rtbCard7N3.Click, rtbCard8N3.Click, rtbCard9N3.Click, rtbCard10N3.Click

        ' Clicking any card's N3 box moves focus away from it to lblCard1B.
        lblCard1B.Focus()

    End Sub


    Private Sub FiveSpot()

        Dim J As Integer = 1
        Dim strCards As Object
        Dim K As Integer
        Dim str As Object
        Dim counter As Integer


        Do While J < 11

            'add another check to see if this card is registered or not
            If Controls.Find("lblRegisterCard" & J, True)(0).Text = "Card Registered" Then
                ' counter restarts for each card, so qualifying cells never carry over from one
                ' card to the next.
                counter = 0
                For Each strCards In bingoArr
                    For K = 1 To 5
                        ' Both Red and DodgerBlue count here, so cells already repainted by an
                        ' earlier pattern still add to the total across all bingoArr elements and
                        ' rows 1 to 5.
                        If Controls.Find("rtbCard" & J & strCards & K.ToString, True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & J & strCards & K.ToString, True)(0).BackColor = Color.DodgerBlue Then
                            counter = counter + 1
                        End If
                    Next
                Next

                ' The test is exactly five, not at least five. With 4 or 6 qualifying cells
                ' nothing happens, so once a sixth cell is marked this card stops triggering.
                If counter = 5 Then
                    For Each str In bingoArr
                        For K = 1 To 5
                            ' Only Red cells are repainted, because DodgerBlue cells already have
                            ' the target color.
                            If Controls.Find("rtbCard" & J & str & K.ToString, True)(0).BackColor = Color.Red Then
                                Controls.Find("rtbCard" & J & str & K.ToString, True)(0).BackColor = Color.DodgerBlue
                            End If
                        Next

                    Next
                    ' The card's N3 control is painted on both BackColor and ForeColor, whether or
                    ' not it was among the five counted.
                    Controls.Find("rtbCard" & J & "N3", True)(0).BackColor = Color.DodgerBlue
                    Controls.Find("rtbCard" & J & "N3", True)(0).ForeColor = Color.DodgerBlue
                    ' Any registered card reaching exactly five raises the flag. Later cards are
                    ' still scanned and recolored in the same call.
                    flagBingo = True
                End If
            End If

            J = J + 1
        Loop

    End Sub


    ''' <summary>
    ''' This mirrors FiveSpot step for step, including the exactly-five rule, but raises
    ''' flagJackpot.
    ''' </summary>
    Private Sub FiveSpotJackpot()

        Dim J As Integer = 1
        Dim strCards As Object
        Dim K As Integer
        Dim str As Object
        Dim counter As Integer


        Do While J < 11

            'add another check to see if this card is registered or not
            If Controls.Find("lblRegisterCard" & J, True)(0).Text = "Card Registered" Then
                counter = 0
                For Each strCards In bingoArr
                    For K = 1 To 5
                        If Controls.Find("rtbCard" & J & strCards & K.ToString, True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & J & strCards & K.ToString, True)(0).BackColor = Color.DodgerBlue Then
                            counter = counter + 1
                        End If
                    Next
                Next

                ' As in FiveSpot, 4 or 6 qualifying cells on a card leave it untouched.
                If counter = 5 Then
                    For Each str In bingoArr
                        For K = 1 To 5
                            If Controls.Find("rtbCard" & J & str & K.ToString, True)(0).BackColor = Color.Red Then
                                Controls.Find("rtbCard" & J & str & K.ToString, True)(0).BackColor = Color.DodgerBlue
                            End If
                        Next

                    Next
                    Controls.Find("rtbCard" & J & "N3", True)(0).BackColor = Color.DodgerBlue
                    Controls.Find("rtbCard" & J & "N3", True)(0).ForeColor = Color.DodgerBlue
                    flagJackpot = True

                End If

            End If

            J = J + 1
        Loop

    End Sub


End Class
