' Scans up to ten registered bingo cards for winning patterns, reading each card's state only from
' the colours of its squares, found by control name. Red squares are treated as marked but not yet
' part of a claim, and DodgerBlue squares as already claimed: when a pattern wins, its Red squares
' turn DodgerBlue. EighteenSpot and EighteenSpotJackpot share a test on the number of marked
' squares and differ only in the flag they raise. TwoEasyLine tests lines instead, gathering
' qualifying squares in the shared twoLineArr before repainting them. The methods set flagBingo or
' flagJackpot but never clear them, so whoever reads the flags must reset them.
Imports System.IO.Ports
Imports System.Timers


Partial Public Class Form1
    Inherits Form

    ''' <summary>
    ''' Wins a card when exactly 18 of its squares are marked (Red or DodgerBlue), then claims every
    ''' marked square on that card and raises flagBingo.
    ''' </summary>
    Private Sub EighteenSpot()
        For a As Integer = 1 To 10
            ' Controls.Find returns an empty array when no control has the name, so indexing (0)
            ' throws; every label and square named here must exist for cards 1 to 10.
            If Me.Controls.Find("lblRegisterCard" & a, True)(0).Text = "Card Registered" Then
                Dim counter As Integer = 0
                For Each letter As Object In bingoArr
                    For s As Integer = 1 To 5
                        ' Counts squares already claimed as well as newly marked ones, so earlier
                        ' wins still add to the total; the N3 square counts only if its colour is
                        ' one of the two.
                        If Me.Controls.Find("rtbCard" & a & letter & s.ToString, True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & a & letter & s.ToString, True)(0).BackColor = Color.DodgerBlue Then
                            counter += 1
                        End If
                    Next
                Next
                ' The test is equality: a card with 17 marked squares does not win, and one with
                ' 19 or more never matches this check.
                If counter = 18 Then
                    For Each letter As Object In bingoArr
                        For s As Integer = 1 To 5
                            ' Only Red squares change; squares already DodgerBlue stay as they
                            ' are, so after this loop every marked square on the card is
                            ' DodgerBlue.
                            If Me.Controls.Find("rtbCard" & a & letter & s.ToString, True)(0).BackColor = Color.Red Then
                                Me.Controls.Find("rtbCard" & a & letter & s.ToString, True)(0).BackColor = Color.DodgerBlue
                            End If
                        Next
                    Next
                    ' N3 is always painted, whatever its colour was, and its text colour is made
                    ' the same as its background, which hides its text.
                    Me.Controls.Find("rtbCard" & a & "N3", True)(0).BackColor = Color.DodgerBlue
                    Me.Controls.Find("rtbCard" & a & "N3", True)(0).ForeColor = Color.DodgerBlue
                    ' The loop goes on to the remaining cards, so several cards can win in one
                    ' call while the flag is raised just once.
                    flagBingo = True
                End If
            End If
        Next
    End Sub

    ''' <summary>
    ''' Uses the same 18-square test and repainting as EighteenSpot; the only difference is that a
    ''' win raises flagJackpot rather than flagBingo.
    ''' </summary>
    Private Sub EighteenSpotJackpot()
        For a As Integer = 1 To 10
            If Me.Controls.Find("lblRegisterCard" & a, True)(0).Text = "Card Registered" Then
                Dim counter As Integer = 0
                For Each letter As Object In bingoArr
                    For s As Integer = 1 To 5
                        If Me.Controls.Find("rtbCard" & a & letter & s.ToString, True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & a & letter & s.ToString, True)(0).BackColor = Color.DodgerBlue Then
                            counter += 1
                        End If
                    Next
                Next
                If counter = 18 Then
                    For Each letter As Object In bingoArr
                        For s As Integer = 1 To 5
                            If Me.Controls.Find("rtbCard" & a & letter & s.ToString, True)(0).BackColor = Color.Red Then
                                Me.Controls.Find("rtbCard" & a & letter & s.ToString, True)(0).BackColor = Color.DodgerBlue
                            End If
                        Next
                    Next
                    Me.Controls.Find("rtbCard" & a & "N3", True)(0).BackColor = Color.DodgerBlue
                    Me.Controls.Find("rtbCard" & a & "N3", True)(0).ForeColor = Color.DodgerBlue
                    ' Nothing here clears flagJackpot, so it stays True until other code resets
                    ' it.
                    flagJackpot = True
                End If
            End If
        Next
    End Sub

    ''' <summary>
    ''' A card wins when two or more lines are newly complete, checking the entry lines, the five
    ''' cross lines and both diagonals. counter is reset for each card because it is declared inside
    ''' the loop.
    ''' </summary>
    Private Sub TwoEasyLine()
        ' Each pass handles one card, and only when its label shows it is registered; unregistered
        ' cards are passed over without any colour being read.
        For a As Integer = 1 To 10
            Dim counter As Integer = 0
            ' Each card starts with an empty list, so no other card's squares are painted.
            twoLineArr.Clear()
            If Me.Controls.Find("lblRegisterCard" & a, True)(0).Text = "Card Registered" Then
                For Each letter As Object In bingoArr
                    ' A line that is wholly DodgerBlue was claimed in an earlier win, so the empty
                    ' branch skips it and it adds nothing to counter.
                    If Me.Controls.Find("rtbCard" & a & letter & "1", True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & a & letter & "2", True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & a & letter & "3", True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & a & letter & "4", True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & a & letter & "5", True)(0).BackColor = Color.DodgerBlue Then

                    ElseIf (Me.Controls.Find("rtbCard" & a & letter & "1", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & a & letter & "1", True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & a & letter & "2", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & a & letter & "2", True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & a & letter & "3", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & a & letter & "3", True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & a & letter & "4", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & a & letter & "4", True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & a & letter & "5", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & a & letter & "5", True)(0).BackColor = Color.DodgerBlue) Then
                        ' Five squares are queued for each qualifying line; the squares are only
                        ' painted later, once the card is known to have enough lines.
                        twoLineArr.Add(Me.Controls.Find("rtbCard" & a & letter & "1", True)(0))
                        twoLineArr.Add(Me.Controls.Find("rtbCard" & a & letter & "2", True)(0))
                        twoLineArr.Add(Me.Controls.Find("rtbCard" & a & letter & "3", True)(0))
                        twoLineArr.Add(Me.Controls.Find("rtbCard" & a & letter & "4", True)(0))
                        twoLineArr.Add(Me.Controls.Find("rtbCard" & a & letter & "5", True)(0))
                        counter += 1
                    End If
                Next
                ' Fixes one position s and checks it across all five letters, so each pass tests
                ' one line of the other direction.
                For s As Integer = 1 To 5
                    If Me.Controls.Find("rtbCard" & a & "B" & s, True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & a & "I" & s, True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & a & "N" & s, True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & a & "G" & s, True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & a & "O" & s, True)(0).BackColor = Color.DodgerBlue Then

                    ElseIf (Me.Controls.Find("rtbCard" & a & "B" & s, True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & a & "B" & s, True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & a & "I" & s, True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & a & "I" & s, True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & a & "N" & s, True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & a & "N" & s, True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & a & "G" & s, True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & a & "G" & s, True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & a & "O" & s, True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & a & "O" & s, True)(0).BackColor = Color.DodgerBlue) Then
                        twoLineArr.Add(Me.Controls.Find("rtbCard" & a & "B" & s, True)(0))
                        twoLineArr.Add(Me.Controls.Find("rtbCard" & a & "I" & s, True)(0))
                        twoLineArr.Add(Me.Controls.Find("rtbCard" & a & "N" & s, True)(0))
                        twoLineArr.Add(Me.Controls.Find("rtbCard" & a & "G" & s, True)(0))
                        twoLineArr.Add(Me.Controls.Find("rtbCard" & a & "O" & s, True)(0))
                        counter += 1
                    End If
                Next
                ' Tests the diagonal from B1 to O5 with the same rule: wholly DodgerBlue is
                ' skipped, while any mix of Red and DodgerBlue counts as a new line.
                If Me.Controls.Find("rtbCard" & a & "B1", True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & a & "I2", True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & a & "N3", True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & a & "G4", True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & a & "O5", True)(0).BackColor = Color.DodgerBlue Then

                ElseIf (Me.Controls.Find("rtbCard" & a & "B1", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & a & "B1", True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & a & "I2", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & a & "I2", True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & a & "N3", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & a & "N3", True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & a & "G4", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & a & "G4", True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & a & "O5", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & a & "O5", True)(0).BackColor = Color.DodgerBlue) Then
                    twoLineArr.Add(Me.Controls.Find("rtbCard" & a & "B1", True)(0))
                    twoLineArr.Add(Me.Controls.Find("rtbCard" & a & "I2", True)(0))
                    twoLineArr.Add(Me.Controls.Find("rtbCard" & a & "N3", True)(0))
                    twoLineArr.Add(Me.Controls.Find("rtbCard" & a & "G4", True)(0))
                    twoLineArr.Add(Me.Controls.Find("rtbCard" & a & "O5", True)(0))
                    counter += 1
                End If
                ' Tests the opposite diagonal, from O1 to B5; both diagonals pass through N3, so
                ' N3 can be queued twice.
                If Me.Controls.Find("rtbCard" & a & "O1", True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & a & "G2", True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & a & "N3", True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & a & "I4", True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & a & "B5", True)(0).BackColor = Color.DodgerBlue Then

                ElseIf (Me.Controls.Find("rtbCard" & a & "O1", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & a & "O1", True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & a & "G2", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & a & "G2", True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & a & "N3", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & a & "N3", True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & a & "I4", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & a & "I4", True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & a & "B5", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & a & "B5", True)(0).BackColor = Color.DodgerBlue) Then
                    twoLineArr.Add(Me.Controls.Find("rtbCard" & a & "O1", True)(0))
                    twoLineArr.Add(Me.Controls.Find("rtbCard" & a & "G2", True)(0))
                    twoLineArr.Add(Me.Controls.Find("rtbCard" & a & "N3", True)(0))
                    twoLineArr.Add(Me.Controls.Find("rtbCard" & a & "I4", True)(0))
                    twoLineArr.Add(Me.Controls.Find("rtbCard" & a & "B5", True)(0))
                    counter += 1
                End If
                ' Three or more new lines on one card win as two do.
                If counter >= 2 Then
                    ' A square shared by two new lines is in the list twice and is painted twice,
                    ' which is harmless. Example: column B and the row at position 3 both newly
                    ' complete give counter 2 and ten entries, with B3 appearing twice.
                    For Each i As RichTextBox In twoLineArr
                        i.BackColor = Color.DodgerBlue
                        ' Hides the N3 text the same way EighteenSpot does, by matching its text
                        ' colour to its new background.
                        If i.Name.Contains("rtbCard" & a & "N3") Then
                            i.ForeColor = Color.DodgerBlue
                        End If
                    Next
                    ' Raises the same flagBingo as EighteenSpot, so a reader of the flag cannot
                    ' tell which method set it.
                    flagBingo = True
                    ' Leaves the list empty after a win; the loop would also clear it at the start
                    ' of the next card.
                    twoLineArr.Clear()
                    counter = 0
                End If
            End If
        Next
    End Sub

End Class
