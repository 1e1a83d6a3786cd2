' Checks up to ten registered bingo cards for rows that qualify and marks the jackpot. A row
' qualifies when every one of its five cells is Red or DodgerBlue but the cells are not all
' DodgerBlue. When a card has exactly two such rows, those two rows are painted DodgerBlue and
' flagJackpot is set. Each cell is a RichTextBox located by a name built from the card number, the
' column letter and the row number. Cell BackColor is the only state read, and flagJackpot is the
' only result the method leaves behind.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

#Region "Bingo Card Formation Algorithm - Jackpot"

    ''' <summary>
    ''' Each card is judged on its own, so rows from two different cards never combine. For example,
    ''' if rows 2 and 4 qualify on card 3, those ten cells are painted. If only row 1 qualifies on
    ''' card 5, that card is left alone. In both cases flagJackpot ends True because of card 3.
    ''' </summary>
    Private Sub TwoHorizontalLinesJackpot()
        ' Card numbers start at 1 to match the numeric part of control names such as
        ' lblRegisterCard1 and rtbCard1B1.
        Dim i As Integer = 1

        ' Do...Loop Until tests after the body, so cards 1 through 10 are each visited exactly
        ' once.
        Do
            ' Only cards whose registration label reads exactly "Card Registered" are examined.
            ' Find also searches nested containers, and (0) takes the first match, so a missing
            ' control throws IndexOutOfRangeException instead of skipping the card.
            If Me.Controls.Find("lblRegisterCard" & i, True)(0).Text = "Card Registered" Then

                Dim letterB As String
                Dim letterI As String
                Dim letterN As String
                Dim letterG As String
                Dim letterO As String

                ' totalCount counts the qualifying rows on this card, and totalFields collects
                ' their cells, five per row. That keeps totalFields at five times totalCount.
                Dim totalCount = 0
                Dim totalFields As New ArrayList

                totalCount = 0
                totalFields = New ArrayList

                ''''' Horizontal Line 1

                If Me.Controls.Find("rtbCard" & i & "B1", True)(0).BackColor = Color.DodgerBlue And
                Me.Controls.Find("rtbCard" & i & "I1", True)(0).BackColor = Color.DodgerBlue And
                Me.Controls.Find("rtbCard" & i & "N1", True)(0).BackColor = Color.DodgerBlue And
                Me.Controls.Find("rtbCard" & i & "G1", True)(0).BackColor = Color.DodgerBlue And
                Me.Controls.Find("rtbCard" & i & "O1", True)(0).BackColor = Color.DodgerBlue Then

                    '' The line is already finished, don't touch it
                ElseIf (Me.Controls.Find("rtbCard" & i & "B1", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & i & "B1", True)(0).BackColor = Color.DodgerBlue) And
                (Me.Controls.Find("rtbCard" & i & "I1", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & i & "I1", True)(0).BackColor = Color.DodgerBlue) And
                (Me.Controls.Find("rtbCard" & i & "N1", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & i & "N1", True)(0).BackColor = Color.DodgerBlue) And
                (Me.Controls.Find("rtbCard" & i & "G1", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & i & "G1", True)(0).BackColor = Color.DodgerBlue) And
                (Me.Controls.Find("rtbCard" & i & "O1", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & i & "O1", True)(0).BackColor = Color.DodgerBlue) Then

                    ' Reaching here means each cell in row 1 is Red or DodgerBlue with at least
                    ' one Red, because the all-DodgerBlue case was caught above. A row with any
                    ' other colour is not counted. And and Or do not short-circuit, so every Find
                    ' in the condition runs.
                    totalCount += 1

                    ' The loop variable walks bingoArr, whose entries must match the column
                    ' letters used in the control names. The row digit is fixed at 1 in this
                    ' block.
                    For Each letterB In bingoArr
                        totalFields.Add(Me.Controls.Find("rtbCard" & i & letterB & "1", True)(0))
                    Next

                End If

                ' Rows 2 to 5 repeat the row 1 test with only the row digit changed, so a change
                ' to the rule has to be made in all five blocks.
                If Me.Controls.Find("rtbCard" & i & "B2", True)(0).BackColor = Color.DodgerBlue And
                Me.Controls.Find("rtbCard" & i & "I2", True)(0).BackColor = Color.DodgerBlue And
                Me.Controls.Find("rtbCard" & i & "N2", True)(0).BackColor = Color.DodgerBlue And
                Me.Controls.Find("rtbCard" & i & "G2", True)(0).BackColor = Color.DodgerBlue And
                Me.Controls.Find("rtbCard" & i & "O2", True)(0).BackColor = Color.DodgerBlue Then

                    '' The line is already finished, don't touch it
                ElseIf (Me.Controls.Find("rtbCard" & i & "B2", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & i & "B2", True)(0).BackColor = Color.DodgerBlue) And
                (Me.Controls.Find("rtbCard" & i & "I2", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & i & "I2", True)(0).BackColor = Color.DodgerBlue) And
                (Me.Controls.Find("rtbCard" & i & "N2", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & i & "N2", True)(0).BackColor = Color.DodgerBlue) And
                (Me.Controls.Find("rtbCard" & i & "G2", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & i & "G2", True)(0).BackColor = Color.DodgerBlue) And
                (Me.Controls.Find("rtbCard" & i & "O2", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & i & "O2", True)(0).BackColor = Color.DodgerBlue) Then
                    totalCount += 1

                    For Each letterI In bingoArr
                        totalFields.Add(Me.Controls.Find("rtbCard" & i & letterI & "2", True)(0))
                    Next

                End If

                If Me.Controls.Find("rtbCard" & i & "B3", True)(0).BackColor = Color.DodgerBlue And
                Me.Controls.Find("rtbCard" & i & "I3", True)(0).BackColor = Color.DodgerBlue And
                Me.Controls.Find("rtbCard" & i & "N3", True)(0).BackColor = Color.DodgerBlue And
                Me.Controls.Find("rtbCard" & i & "G3", True)(0).BackColor = Color.DodgerBlue And
                Me.Controls.Find("rtbCard" & i & "O3", True)(0).BackColor = Color.DodgerBlue Then

                    '' The line is already finished, don't touch it
                ElseIf (Me.Controls.Find("rtbCard" & i & "B3", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & i & "B3", True)(0).BackColor = Color.DodgerBlue) And
                (Me.Controls.Find("rtbCard" & i & "I3", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & i & "I3", True)(0).BackColor = Color.DodgerBlue) And
                (Me.Controls.Find("rtbCard" & i & "N3", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & i & "N3", True)(0).BackColor = Color.DodgerBlue) And
                (Me.Controls.Find("rtbCard" & i & "G3", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & i & "G3", True)(0).BackColor = Color.DodgerBlue) And
                (Me.Controls.Find("rtbCard" & i & "O3", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & i & "O3", True)(0).BackColor = Color.DodgerBlue) Then
                    ' Row 3 adds the N3 cell to totalFields like any other cell, which is why the
                    ' painting loop below picks it out by name.
                    totalCount += 1

                    For Each letterN In bingoArr
                        totalFields.Add(Me.Controls.Find("rtbCard" & i & letterN & "3", True)(0))
                    Next

                End If

                If Me.Controls.Find("rtbCard" & i & "B4", True)(0).BackColor = Color.DodgerBlue And
                Me.Controls.Find("rtbCard" & i & "I4", True)(0).BackColor = Color.DodgerBlue And
                Me.Controls.Find("rtbCard" & i & "N4", True)(0).BackColor = Color.DodgerBlue And
                Me.Controls.Find("rtbCard" & i & "G4", True)(0).BackColor = Color.DodgerBlue And
                Me.Controls.Find("rtbCard" & i & "O4", True)(0).BackColor = Color.DodgerBlue Then

                    '' The line is already finished, don't touch it
                ElseIf (Me.Controls.Find("rtbCard" & i & "B4", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & i & "B4", True)(0).BackColor = Color.DodgerBlue) And
                (Me.Controls.Find("rtbCard" & i & "I4", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & i & "I4", True)(0).BackColor = Color.DodgerBlue) And
                (Me.Controls.Find("rtbCard" & i & "N4", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & i & "N4", True)(0).BackColor = Color.DodgerBlue) And
                (Me.Controls.Find("rtbCard" & i & "G4", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & i & "G4", True)(0).BackColor = Color.DodgerBlue) And
                (Me.Controls.Find("rtbCard" & i & "O4", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & i & "O4", True)(0).BackColor = Color.DodgerBlue) Then
                    totalCount += 1

                    For Each letterG In bingoArr
                        totalFields.Add(Me.Controls.Find("rtbCard" & i & letterG & "4", True)(0))
                    Next

                End If

                If Me.Controls.Find("rtbCard" & i & "B5", True)(0).BackColor = Color.DodgerBlue And
                Me.Controls.Find("rtbCard" & i & "I5", True)(0).BackColor = Color.DodgerBlue And
                Me.Controls.Find("rtbCard" & i & "N5", True)(0).BackColor = Color.DodgerBlue And
                Me.Controls.Find("rtbCard" & i & "G5", True)(0).BackColor = Color.DodgerBlue And
                Me.Controls.Find("rtbCard" & i & "O5", True)(0).BackColor = Color.DodgerBlue Then

                    '' The line is already finished, don't touch it
                ElseIf (Me.Controls.Find("rtbCard" & i & "B5", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & i & "B5", True)(0).BackColor = Color.DodgerBlue) And
                (Me.Controls.Find("rtbCard" & i & "I5", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & i & "I5", True)(0).BackColor = Color.DodgerBlue) And
                (Me.Controls.Find("rtbCard" & i & "N5", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & i & "N5", True)(0).BackColor = Color.DodgerBlue) And
                (Me.Controls.Find("rtbCard" & i & "G5", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & i & "G5", True)(0).BackColor = Color.DodgerBlue) And
                (Me.Controls.Find("rtbCard" & i & "O5", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & i & "O5", True)(0).BackColor = Color.DodgerBlue) Then
                    totalCount += 1

                    For Each letterO In bingoArr
                        totalFields.Add(Me.Controls.Find("rtbCard" & i & letterO & "5", True)(0))
                    Next

                End If

                ' The count must be exactly two. With three or more qualifying rows nothing is
                ' painted and flagJackpot is not set for this card. With zero or one row nothing
                ' happens either.
                If totalCount = 2 Then
                    ' Two qualifying rows mean ten cells are painted here. totalFields is an
                    ' ArrayList, so For Each converts each item to RichTextBox as it goes.
                    For Each element As RichTextBox In totalFields
                        element.BackColor = Color.DodgerBlue
                        ' The name is matched with Contains, so for card 7 the cell rtbCard7N3
                        ' matches. Giving its text the same colour as its new background makes
                        ' that text invisible.
                        If element.Name.Contains("N3") Then
                            element.ForeColor = Color.DodgerBlue
                        End If
                    Next
                    ' This method only ever sets the flag to True and never clears it, so one
                    ' qualifying card is enough for the flag to end True.
                    flagJackpot = True
                End If

            End If
            ' The counter also advances for unregistered cards, so they are passed over instead of
            ' stalling the loop.
            i += 1
        Loop Until i > 10

    End Sub

#End Region

End Class
