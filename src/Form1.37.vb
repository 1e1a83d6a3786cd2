' Scans ten bingo cards on the form and decides whether any registered card has four or more
' completed lines. The card state is read only from the BackColor of RichTextBox controls that are
' looked up by built names such as rtbCard3G4. For each card whose registration label reads "Card
' Registered", eight lines are tested: the B, I, G and O groups across digits 1 to 5, and the
' digit 1, 2, 4 and 5 groups across B, I, N, G and O. A line qualifies when each of its five boxes
' is Red or DodgerBlue but not all five are already DodgerBlue. When one card reaches four
' qualifying lines, the boxes of those lines are painted DodgerBlue and flagBingo is set to True.
Partial Public Class Form1
    Inherits Form


    '' this is checking for a winning bingo which is 4 squares in each of the boxes starting horizontally (FOUR)
    Private Sub FourHardLines()
        ' Declared once for the whole method and reused as the 1 to 5 index when collecting the B,
        ' I, G and O groups; its value after each loop is never read again.
        Dim flagCounter As Integer


        '' outer for loop using controlling i variable to cycle through the amount of cards that have been registered (ten)
        For i = 1 To 10
            ' Find with True also searches nested containers, and (0) takes the first match, so a
            ' missing label with this name throws an exception rather than skipping the card. A
            ' card whose label holds any other text is skipped entirely, so none of its boxes are
            ' read or recoloured.
            If Me.Controls.Find("lblRegisterCard" + i.ToString, True)(0).Text = "Card Registered" Then

                ' Because this Dim has an initializer inside the loop, the count restarts at zero
                ' for every card, and winningCardRTBs is also created new per card. Lines from
                ' different cards never add together, e.g. three qualifying lines on card 2 and
                ' two on card 5 produce no win.
                Dim HorizontalFourCount As Integer = 0

                '' counting Integer for knowing how many winners there should be
                '' if 4 then player has won a hard 4 line and will become the winner

                '' ArrayList used to hold the rtb's rather than caluates when it comes to turning the winning boxes
                '' blue as you can add and remove easily rather than storing the text as a specific string
                Dim winningCardRTBs As New ArrayList
                ''Horizontal rtb's start
                If Me.Controls.Find("rtbCard" + i.ToString + "B1", True)(0).BackColor = Color.DodgerBlue And
                    Me.Controls.Find("rtbCard" + i.ToString + "B2", True)(0).BackColor = Color.DodgerBlue And
                    Me.Controls.Find("rtbCard" + i.ToString + "B3", True)(0).BackColor = Color.DodgerBlue And
                    Me.Controls.Find("rtbCard" + i.ToString + "B4", True)(0).BackColor = Color.DodgerBlue And
                    Me.Controls.Find("rtbCard" + i.ToString + "B5", True)(0).BackColor = Color.DodgerBlue Then
                ElseIf (Me.Controls.Find("rtbCard" + i.ToString + "B1", True)(0).BackColor = Color.Red Or
                    Me.Controls.Find("rtbCard" + i.ToString + "B1", True)(0).BackColor = Color.DodgerBlue) And
                    (Me.Controls.Find("rtbCard" + i.ToString + "B2", True)(0).BackColor = Color.Red Or
                    Me.Controls.Find("rtbCard" + i.ToString + "B2", True)(0).BackColor = Color.DodgerBlue) And
                    (Me.Controls.Find("rtbCard" + i.ToString + "B3", True)(0).BackColor = Color.Red Or
                    Me.Controls.Find("rtbCard" + i.ToString + "B3", True)(0).BackColor = Color.DodgerBlue) And
                    (Me.Controls.Find("rtbCard" + i.ToString + "B4", True)(0).BackColor = Color.Red Or
                    Me.Controls.Find("rtbCard" + i.ToString + "B4", True)(0).BackColor = Color.DodgerBlue) And
                    (Me.Controls.Find("rtbCard" + i.ToString + "B5", True)(0).BackColor = Color.Red Or
                    Me.Controls.Find("rtbCard" + i.ToString + "B5", True)(0).BackColor = Color.DodgerBlue) Then
                    ''add one to server winner check
                    HorizontalFourCount += 1
                    ' Reached only when each of B1 to B5 is Red or DodgerBlue and at least one is
                    ' not DodgerBlue, because the empty Then branch above catches a line that is
                    ' already fully DodgerBlue, which then counts nothing and collects no boxes.
                    ' VB's And and Or do not short-circuit, so every Find in a condition runs even
                    ' after an earlier comparison has failed, and each named box must exist.
                    For flagCounter = 1 To 5
                        ' Stores the control objects themselves, so the final recolouring acts on
                        ' exactly the boxes that were tested here.
                        winningCardRTBs.Add(Me.Controls.Find("rtbCard" + i.ToString + "B" + flagCounter.ToString, True)(0))
                    Next flagCounter

                End If
                ' Same two-step test as the B group, applied to I1 to I5: fully DodgerBlue counts
                ' nothing, while any mix of only Red and DodgerBlue counts one line.
                If Me.Controls.Find("rtbCard" + i.ToString + "I1", True)(0).BackColor = Color.DodgerBlue And
                    Me.Controls.Find("rtbCard" + i.ToString + "I2", True)(0).BackColor = Color.DodgerBlue And
                    Me.Controls.Find("rtbCard" + i.ToString + "I3", True)(0).BackColor = Color.DodgerBlue And
                    Me.Controls.Find("rtbCard" + i.ToString + "I4", True)(0).BackColor = Color.DodgerBlue And
                    Me.Controls.Find("rtbCard" + i.ToString + "I5", True)(0).BackColor = Color.DodgerBlue Then
                ElseIf (Me.Controls.Find("rtbCard" + i.ToString + "I1", True)(0).BackColor = Color.Red Or
                Me.Controls.Find("rtbCard" + i.ToString + "I1", True)(0).BackColor = Color.DodgerBlue) And
                (Me.Controls.Find("rtbCard" + i.ToString + "I2", True)(0).BackColor = Color.Red Or
                Me.Controls.Find("rtbCard" + i.ToString + "I2", True)(0).BackColor = Color.DodgerBlue) And
                (Me.Controls.Find("rtbCard" + i.ToString + "I3", True)(0).BackColor = Color.Red Or
                Me.Controls.Find("rtbCard" + i.ToString + "I3", True)(0).BackColor = Color.DodgerBlue) And
                (Me.Controls.Find("rtbCard" + i.ToString + "I4", True)(0).BackColor = Color.Red Or
                Me.Controls.Find("rtbCard" + i.ToString + "I4", True)(0).BackColor = Color.DodgerBlue) And
                (Me.Controls.Find("rtbCard" + i.ToString + "I5", True)(0).BackColor = Color.Red Or
                Me.Controls.Find("rtbCard" + i.ToString + "I5", True)(0).BackColor = Color.DodgerBlue) Then
                    ''add one to server winner check
                    HorizontalFourCount += 1
                    For flagCounter = 1 To 5
                        ' Boxes can be collected more than once on a card; I1, for example, is
                        ' also in the digit 1 line. A repeated entry only means that box is
                        ' painted twice.
                        winningCardRTBs.Add(Me.Controls.Find("rtbCard" + i.ToString + "I" + flagCounter.ToString, True)(0))
                    Next flagCounter

                End If
                If Me.Controls.Find("rtbCard" + i.ToString + "G1", True)(0).BackColor = Color.DodgerBlue And
                    Me.Controls.Find("rtbCard" + i.ToString + "G2", True)(0).BackColor = Color.DodgerBlue And
                    Me.Controls.Find("rtbCard" + i.ToString + "G3", True)(0).BackColor = Color.DodgerBlue And
                    Me.Controls.Find("rtbCard" + i.ToString + "G4", True)(0).BackColor = Color.DodgerBlue And
                    Me.Controls.Find("rtbCard" + i.ToString + "G5", True)(0).BackColor = Color.DodgerBlue Then
                ElseIf (Me.Controls.Find("rtbCard" + i.ToString + "G1", True)(0).BackColor = Color.Red Or
                    Me.Controls.Find("rtbCard" + i.ToString + "G1", True)(0).BackColor = Color.DodgerBlue) And
                    (Me.Controls.Find("rtbCard" + i.ToString + "G2", True)(0).BackColor = Color.Red Or
                    Me.Controls.Find("rtbCard" + i.ToString + "G2", True)(0).BackColor = Color.DodgerBlue) And
                    (Me.Controls.Find("rtbCard" + i.ToString + "G3", True)(0).BackColor = Color.Red Or
                    Me.Controls.Find("rtbCard" + i.ToString + "G3", True)(0).BackColor = Color.DodgerBlue) And
                    (Me.Controls.Find("rtbCard" + i.ToString + "G4", True)(0).BackColor = Color.Red Or
                    Me.Controls.Find("rtbCard" + i.ToString + "G4", True)(0).BackColor = Color.DodgerBlue) And
                    (Me.Controls.Find("rtbCard" + i.ToString + "G5", True)(0).BackColor = Color.Red Or
                    Me.Controls.Find("rtbCard" + i.ToString + "G5", True)(0).BackColor = Color.DodgerBlue) Then
                    ''add one to server winner check
                    HorizontalFourCount += 1
                    For flagCounter = 1 To 5
                        winningCardRTBs.Add(Me.Controls.Find("rtbCard" + i.ToString + "G" + flagCounter.ToString, True)(0))
                    Next flagCounter

                End If
                ' Last of the four letter lines, so letter groups can contribute at most four to
                ' the count and digit groups at most four more.
                If Me.Controls.Find("rtbCard" + i.ToString + "O1", True)(0).BackColor = Color.DodgerBlue And
                    Me.Controls.Find("rtbCard" + i.ToString + "O2", True)(0).BackColor = Color.DodgerBlue And
                    Me.Controls.Find("rtbCard" + i.ToString + "O3", True)(0).BackColor = Color.DodgerBlue And
                    Me.Controls.Find("rtbCard" + i.ToString + "O4", True)(0).BackColor = Color.DodgerBlue And
                    Me.Controls.Find("rtbCard" + i.ToString + "O5", True)(0).BackColor = Color.DodgerBlue Then
                ElseIf (Me.Controls.Find("rtbCard" + i.ToString + "O1", True)(0).BackColor = Color.Red Or
                    Me.Controls.Find("rtbCard" + i.ToString + "O1", True)(0).BackColor = Color.DodgerBlue) And
                    (Me.Controls.Find("rtbCard" + i.ToString + "O2", True)(0).BackColor = Color.Red Or
                    Me.Controls.Find("rtbCard" + i.ToString + "O2", True)(0).BackColor = Color.DodgerBlue) And
                    (Me.Controls.Find("rtbCard" + i.ToString + "O3", True)(0).BackColor = Color.Red Or
                    Me.Controls.Find("rtbCard" + i.ToString + "O3", True)(0).BackColor = Color.DodgerBlue) And
                    (Me.Controls.Find("rtbCard" + i.ToString + "O4", True)(0).BackColor = Color.Red Or
                    Me.Controls.Find("rtbCard" + i.ToString + "O4", True)(0).BackColor = Color.DodgerBlue) And
                    (Me.Controls.Find("rtbCard" + i.ToString + "O5", True)(0).BackColor = Color.Red Or
                    Me.Controls.Find("rtbCard" + i.ToString + "O5", True)(0).BackColor = Color.DodgerBlue) Then
                    ''add one to server winner check
                    HorizontalFourCount += 1
                    For flagCounter = 1 To 5
                        winningCardRTBs.Add(Me.Controls.Find("rtbCard" + i.ToString + "O" + flagCounter.ToString, True)(0))
                    Next flagCounter

                End If
                '' now for the vertical lines
                '' vertical row of rtbs with the for each construct
                '' if B1 thru to O1 are rtbCard"i"B1 thru to rtbCard"i"O1 and for each of 
                '' the bingoArr's items check the value is the same colour for the lines
                If Me.Controls.Find("rtbCard" + i.ToString + "B1", True)(0).BackColor = Color.DodgerBlue And
                    Me.Controls.Find("rtbCard" + i.ToString + "I1", True)(0).BackColor = Color.DodgerBlue And
                    Me.Controls.Find("rtbCard" + i.ToString + "N1", True)(0).BackColor = Color.DodgerBlue And
                    Me.Controls.Find("rtbCard" + i.ToString + "G1", True)(0).BackColor = Color.DodgerBlue And
                    Me.Controls.Find("rtbCard" + i.ToString + "O1", True)(0).BackColor = Color.DodgerBlue Then
                ElseIf (Me.Controls.Find("rtbCard" + i.ToString + "B1", True)(0).BackColor = Color.Red Or
                    Me.Controls.Find("rtbCard" + i.ToString + "B1", True)(0).BackColor = Color.DodgerBlue) And
                    (Me.Controls.Find("rtbCard" + i.ToString + "I1", True)(0).BackColor = Color.Red Or
                    Me.Controls.Find("rtbCard" + i.ToString + "I1", True)(0).BackColor = Color.DodgerBlue) And
                    (Me.Controls.Find("rtbCard" + i.ToString + "N1", True)(0).BackColor = Color.Red Or
                    Me.Controls.Find("rtbCard" + i.ToString + "N1", True)(0).BackColor = Color.DodgerBlue) And
                    (Me.Controls.Find("rtbCard" + i.ToString + "G1", True)(0).BackColor = Color.Red Or
                    Me.Controls.Find("rtbCard" + i.ToString + "G1", True)(0).BackColor = Color.DodgerBlue) And
                    (Me.Controls.Find("rtbCard" + i.ToString + "O1", True)(0).BackColor = Color.Red Or
                    Me.Controls.Find("rtbCard" + i.ToString + "O1", True)(0).BackColor = Color.DodgerBlue) Then
                    ''add one to server winner check
                    HorizontalFourCount += 1
                    ' Unlike the letter groups, these boxes are collected by looping over bingoArr
                    ' and appending the digit 1 to each string. The collected set therefore
                    ' depends on what bingoArr holds, not on the five names tested in the
                    ' condition above.
                    For Each x As String In bingoArr

                        ' (0) throws if no control carries the built name, so every name produced
                        ' from bingoArr must exist on the form.
                        winningCardRTBs.Add(Me.Controls.Find("rtbCard" + i.ToString + x + "1", True)(0))
                    Next

                End If

                ' Digit 2 line across all five letters. It includes N2, even though the N group
                ' itself is never tested as a line.
                If Me.Controls.Find("rtbCard" + i.ToString + "B2", True)(0).BackColor = Color.DodgerBlue And
                    Me.Controls.Find("rtbCard" + i.ToString + "I2", True)(0).BackColor = Color.DodgerBlue And
                    Me.Controls.Find("rtbCard" + i.ToString + "N2", True)(0).BackColor = Color.DodgerBlue And
                    Me.Controls.Find("rtbCard" + i.ToString + "G2", True)(0).BackColor = Color.DodgerBlue And
                    Me.Controls.Find("rtbCard" + i.ToString + "O2", True)(0).BackColor = Color.DodgerBlue Then
                ElseIf (Me.Controls.Find("rtbCard" + i.ToString + "B2", True)(0).BackColor = Color.Red Or
                        Me.Controls.Find("rtbCard" + i.ToString + "B2", True)(0).BackColor = Color.DodgerBlue) And
                        (Me.Controls.Find("rtbCard" + i.ToString + "I2", True)(0).BackColor = Color.Red Or
                        Me.Controls.Find("rtbCard" + i.ToString + "I2", True)(0).BackColor = Color.DodgerBlue) And
                        (Me.Controls.Find("rtbCard" + i.ToString + "N2", True)(0).BackColor = Color.Red Or
                        Me.Controls.Find("rtbCard" + i.ToString + "N2", True)(0).BackColor = Color.DodgerBlue) And
                        (Me.Controls.Find("rtbCard" + i.ToString + "G2", True)(0).BackColor = Color.Red Or
                        Me.Controls.Find("rtbCard" + i.ToString + "G2", True)(0).BackColor = Color.DodgerBlue) And
                        (Me.Controls.Find("rtbCard" + i.ToString + "O2", True)(0).BackColor = Color.Red Or
                        Me.Controls.Find("rtbCard" + i.ToString + "O2", True)(0).BackColor = Color.DodgerBlue) Then
                    ''add one to server winner check
                    HorizontalFourCount += 1
                    For Each x As String In bingoArr

                        ' As with digit 1, the boxes come from bingoArr followed by 2, so this
                        ' list can hold N2 even though no N line is tested.
                        winningCardRTBs.Add(Me.Controls.Find("rtbCard" + i.ToString + x + "2", True)(0))
                    Next
                End If
                ' There is no digit 3 test, so the checks jump from 2 to 4. N3 appears in no
                ' tested line at all: the letter lines skip N and the digit lines skip 3. N3 is
                ' therefore never read or recoloured by this method.
                If Me.Controls.Find("rtbCard" + i.ToString + "B4", True)(0).BackColor = Color.DodgerBlue And
                Me.Controls.Find("rtbCard" + i.ToString + "I4", True)(0).BackColor = Color.DodgerBlue And
                Me.Controls.Find("rtbCard" + i.ToString + "N4", True)(0).BackColor = Color.DodgerBlue And
                Me.Controls.Find("rtbCard" + i.ToString + "G4", True)(0).BackColor = Color.DodgerBlue And
                Me.Controls.Find("rtbCard" + i.ToString + "O4", True)(0).BackColor = Color.DodgerBlue Then
                ElseIf (Me.Controls.Find("rtbCard" + i.ToString + "B4", True)(0).BackColor = Color.Red Or
                       Me.Controls.Find("rtbCard" + i.ToString + "B4", True)(0).BackColor = Color.DodgerBlue) And
                       (Me.Controls.Find("rtbCard" + i.ToString + "I4", True)(0).BackColor = Color.Red Or
                       Me.Controls.Find("rtbCard" + i.ToString + "I4", True)(0).BackColor = Color.DodgerBlue) And
                       (Me.Controls.Find("rtbCard" + i.ToString + "N4", True)(0).BackColor = Color.Red Or
                       Me.Controls.Find("rtbCard" + i.ToString + "N4", True)(0).BackColor = Color.DodgerBlue) And
                       (Me.Controls.Find("rtbCard" + i.ToString + "G4", True)(0).BackColor = Color.Red Or
                       Me.Controls.Find("rtbCard" + i.ToString + "G4", True)(0).BackColor = Color.DodgerBlue) And
                       (Me.Controls.Find("rtbCard" + i.ToString + "O4", True)(0).BackColor = Color.Red Or
                       Me.Controls.Find("rtbCard" + i.ToString + "O4", True)(0).BackColor = Color.DodgerBlue) Then
                    ''add one to server winner check
                    HorizontalFourCount += 1
                    For Each x As String In bingoArr

                        ' Collects bingoArr names ending in 4, in the same order as bingoArr.
                        winningCardRTBs.Add(Me.Controls.Find("rtbCard" + i.ToString + x + "4", True)(0))
                    Next
                End If
                ' Last line test for the card. After it, HorizontalFourCount lies between 0 and 8.
                If Me.Controls.Find("rtbCard" + i.ToString + "B5", True)(0).BackColor = Color.DodgerBlue And
                 Me.Controls.Find("rtbCard" + i.ToString + "I5", True)(0).BackColor = Color.DodgerBlue And
                 Me.Controls.Find("rtbCard" + i.ToString + "N5", True)(0).BackColor = Color.DodgerBlue And
                 Me.Controls.Find("rtbCard" + i.ToString + "G5", True)(0).BackColor = Color.DodgerBlue And
                 Me.Controls.Find("rtbCard" + i.ToString + "O5", True)(0).BackColor = Color.DodgerBlue Then
                ElseIf (Me.Controls.Find("rtbCard" + i.ToString + "B5", True)(0).BackColor = Color.Red Or
                        Me.Controls.Find("rtbCard" + i.ToString + "B5", True)(0).BackColor = Color.DodgerBlue) And
                        (Me.Controls.Find("rtbCard" + i.ToString + "I5", True)(0).BackColor = Color.Red Or
                        Me.Controls.Find("rtbCard" + i.ToString + "I5", True)(0).BackColor = Color.DodgerBlue) And
                        (Me.Controls.Find("rtbCard" + i.ToString + "N5", True)(0).BackColor = Color.Red Or
                        Me.Controls.Find("rtbCard" + i.ToString + "N5", True)(0).BackColor = Color.DodgerBlue) And
                        (Me.Controls.Find("rtbCard" + i.ToString + "G5", True)(0).BackColor = Color.Red Or
                        Me.Controls.Find("rtbCard" + i.ToString + "G5", True)(0).BackColor = Color.DodgerBlue) And
                        (Me.Controls.Find("rtbCard" + i.ToString + "O5", True)(0).BackColor = Color.Red Or
                        Me.Controls.Find("rtbCard" + i.ToString + "O5", True)(0).BackColor = Color.DodgerBlue) Then
                    ''add one to server winner check
                    HorizontalFourCount += 1
                    For Each x As String In bingoArr

                        winningCardRTBs.Add(Me.Controls.Find("rtbCard" + i.ToString + x + "5", True)(0))
                    Next
                End If
                ' Four or more is a win. For example, if the B, O, 1 and 5 lines qualify, the
                ' count is 4 and the list holds 20 entries, with B1, B5, O1 and O5 each listed
                ' twice. With three qualifying lines, every box on the card keeps its colour.
                If HorizontalFourCount >= 4 Then
                    ' Each entry is cast to RichTextBox as it is read, so a control of another
                    ' type under one of these names would throw an InvalidCastException here.
                    For Each x As RichTextBox In winningCardRTBs
                        ' Painting these lines makes each one fully DodgerBlue. On a later call
                        ' the same lines fall into the empty Then branches and no longer count, so
                        ' only lines that still have a Red box can make up a new win.
                        x.BackColor = Color.DodgerBlue
                    Next x
                    ' The method sets flagBingo to True here and never clears it. The loop then
                    ' carries on, so later registered cards are still checked in the same call and
                    ' can also be painted and flagged.
                    flagBingo = True
                End If
            End If
        Next
    End Sub
End Class
