' Scans the registered cards for a moment when two or more fresh lines complete at once, and
' raises the jackpot flag for such a card. Each square is a control found by name, built from the
' card number, a column letter and a row number, and its BackColor is the state: red or blue
' squares make up a line, and a line that is already all blue is treated as scored before.
' Qualifying squares are gathered in the shared twoLineArr and counted in val, then painted blue,
' so a later call sees those lines as old and does not count them again.
Partial Public Class Form1
    Inherits Form

    ''' <summary>
    ''' Checks cards 1 to 10 and raises flagJackpot when a card has two or more new complete lines,
    ''' highlighting their squares.
    ''' </summary>
    Private Sub TwoHardLineJackpot()
        ' c is the card number, and val counts the new lines found on the current card.
        Dim c As Integer = 1
        Dim val As Integer = 0
        Do
            val = 0
            ' twoLineArr is shared and is emptied for each card, so one card's squares never join
            ' another card's count.
            twoLineArr.Clear()
            ' Unregistered cards are skipped. Controls.Find searches nested containers, and
            ' indexing (0) needs every built name to match an existing control.
            If Controls.Find("lblRegisterCard" & c, True)(0).Text = "Card Registered" Then
                ' Columns: the all-blue branch is empty, so an already scored column is passed
                ' over, while the ElseIf counts a column whose squares are each red or blue but
                ' not all blue. The name test on square 3 is true when s is N, which makes both
                ' branches false, so the N column is never counted.
                For Each s In bingoArr
                    ' validate the condition where there is red color exist
                    If (Controls.Find("rtbCard" & c & s & "1", True)(0).BackColor = Color.DodgerBlue) And (Controls.Find("rtbCard" & c & s & "2", True)(0).BackColor = Color.DodgerBlue) And (Controls.Find("rtbCard" & c & s & "3", True)(0).BackColor = Color.DodgerBlue) And (Controls.Find("rtbCard" & c & s & "4", True)(0).BackColor = Color.DodgerBlue) And (Controls.Find("rtbCard" & c & s & "5", True)(0).BackColor = Color.DodgerBlue) And Not Controls.Find("rtbCard" & c & s & "3", True)(0).Name.Contains("rtbCard" & c & "N" & "3") Then
                        ElseIf ((Controls.Find("rtbCard" & c & s & "1", True)(0).BackColor = Color.Red) Or (Controls.Find("rtbCard" & c & s & "1", True)(0).BackColor = Color.DodgerBlue)) And ((Controls.Find("rtbCard" & c & s & "2", True)(0).BackColor = Color.Red) Or (Controls.Find("rtbCard" & c & s & "2", True)(0).BackColor = Color.DodgerBlue)) And ((Controls.Find("rtbCard" & c & s & "3", True)(0).BackColor = Color.Red) Or (Controls.Find("rtbCard" & c & s & "3", True)(0).BackColor = Color.DodgerBlue)) And ((Controls.Find("rtbCard" & c & s & "4", True)(0).BackColor = Color.Red) Or (Controls.Find("rtbCard" & c & s & "4", True)(0).BackColor = Color.DodgerBlue)) And ((Controls.Find("rtbCard" & c & s & "5", True)(0).BackColor = Color.Red) Or (Controls.Find("rtbCard" & c & s & "5", True)(0).BackColor = Color.DodgerBlue)) And Not Controls.Find("rtbCard" & c & s & "3", True)(0).Name.Contains("rtbCard" & c & "N" & "3") Then
                        ' All five squares are kept so they can be repainted if the card wins.
                        twoLineArr.Add(Controls.Find("rtbCard" & c & s & "1", True)(0))
                        twoLineArr.Add(Controls.Find("rtbCard" & c & s & "2", True)(0))
                        twoLineArr.Add(Controls.Find("rtbCard" & c & s & "3", True)(0))
                        twoLineArr.Add(Controls.Find("rtbCard" & c & s & "4", True)(0))
                        twoLineArr.Add(Controls.Find("rtbCard" & c & s & "5", True)(0))
                        val = val + 1
                    End If

                Next


                ' validate the condition where there is red color exist
                For Vertical = 1 To 5
                    ' Rows use the same two branches across B to O at one row number. The N-square
                    ' name test matches only when Vertical is 3, so the middle row is never
                    ' counted.
                    If (Controls.Find("rtbCard" & c & "B" & Vertical, True)(0).BackColor = Color.DodgerBlue) And (Controls.Find("rtbCard" & c & "I" & Vertical, True)(0).BackColor = Color.DodgerBlue) And (Controls.Find("rtbCard" & c & "N" & Vertical, True)(0).BackColor = Color.DodgerBlue) And (Controls.Find("rtbCard" & c & "G" & Vertical, True)(0).BackColor = Color.DodgerBlue) And (Controls.Find("rtbCard" & c & "O" & Vertical, True)(0).BackColor = Color.DodgerBlue) And Not Controls.Find("rtbCard" & c & "N" & Vertical, True)(0).Name.Contains("rtbCard" & c & "N" & "3") Then
                    ElseIf ((Controls.Find("rtbCard" & c & "B" & Vertical, True)(0).BackColor = Color.Red) Or (Controls.Find("rtbCard" & c & "B" & Vertical, True)(0).BackColor = Color.DodgerBlue)) And ((Controls.Find("rtbCard" & c & "I" & Vertical, True)(0).BackColor = Color.Red) Or (Controls.Find("rtbCard" & c & "I" & Vertical, True)(0).BackColor = Color.DodgerBlue)) And ((Controls.Find("rtbCard" & c & "N" & Vertical, True)(0).BackColor = Color.Red) Or (Controls.Find("rtbCard" & c & "N" & Vertical, True)(0).BackColor = Color.DodgerBlue)) And ((Controls.Find("rtbCard" & c & "G" & Vertical, True)(0).BackColor = Color.Red) Or (Controls.Find("rtbCard" & c & "G" & Vertical, True)(0).BackColor = Color.DodgerBlue)) And ((Controls.Find("rtbCard" & c & "O" & Vertical, True)(0).BackColor = Color.Red) Or (Controls.Find("rtbCard" & c & "O" & Vertical, True)(0).BackColor = Color.DodgerBlue)) And Not Controls.Find("rtbCard" & c & "N" & Vertical, True)(0).Name.Contains("rtbCard" & c & "N" & "3") Then
                    twoLineArr.Add(Controls.Find("rtbCard" & c & "B" & Vertical, True)(0))
                    twoLineArr.Add(Controls.Find("rtbCard" & c & "I" & Vertical, True)(0))
                    twoLineArr.Add(Controls.Find("rtbCard" & c & "N" & Vertical, True)(0))
                    twoLineArr.Add(Controls.Find("rtbCard" & c & "G" & Vertical, True)(0))
                    twoLineArr.Add(Controls.Find("rtbCard" & c & "O" & Vertical, True)(0))
                    val = val + 1
                    End If

                Next


                ' Two or more: one existing blue line plus two new ones gives val = 2 and wins,
                ' and so do three new ones.
                If val >= 2 Then
                    ' Example: column G becomes all red and row 4 is red or blue throughout,
                    ' giving val = 2. Ten entries, with G4 listed twice, turn blue, and both lines
                    ' count as old from then on.
                    For Each x As RichTextBox In twoLineArr
                        x.BackColor = Color.DodgerBlue
                    Next
                    ' This method only ever sets the flag to True, so a later card without a win
                    ' cannot clear it.
                    flagJackpot = True
                    twoLineArr.Clear()
                    val = 0
                End If
            End If
            ' c runs from 1 to 10, and the loop stops once it reaches 11.
            c = c + 1
        Loop Until c = 11
    End Sub

End Class
