' Scans ten bingo cards on the form and awards a jackpot when a registered card has exactly three
' qualifying rows, reading each cell's state only from its background colour. A row qualifies when
' each of its five cells is Red or DodgerBlue and at least one of them is not DodgerBlue; the
' cells of each qualifying row are gathered in a list. When the tally is exactly three, all the
' gathered cells are painted DodgerBlue and the shared flagJackpot field is set, which a caller
' can read after this routine returns. Cells are found by name: "rtbCard", then the card number,
' the column letter and the row digit.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The outer loop covers cards 1 to 10, and each Find(...)(0) needs its label or cell to exist,
    ''' because indexing an empty result throws. A card whose label shows any other text is skipped.
    ''' </summary>
    Private Sub ThreeHorizontalLinesJackpot()
        'searching for three horizontal line matches
        For i = 1 To 10
            'checks if this paritcular card is registered
            If Me.Controls.Find("lblRegisterCard" & i, True)(0).Text = "Card Registered" Then
                ' These are declared inside the registered-card branch, so count and temparr start
                ' at zero and empty for each card and never carry rows over from another card.
                Dim count As Integer
                Dim temparr As ArrayList

                count = 0
                temparr = New ArrayList

                'checking first horizlines
                count = 0
                ' This second reset discards the list made just above, so the first row starts
                ' from a fresh, empty list.
                temparr = New ArrayList
                ' A row that is already entirely DodgerBlue takes the empty Then branch and is not
                ' counted. Only a row that mixes Red with DodgerBlue, or is all Red, reaches the
                ' ElseIf. Rows 2 to 5 below repeat this test.
                If Me.Controls.Find("rtbCard" & i & "B1", True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & i & "I1", True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & i & "N1", True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & i & "G1", True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & i & "O1", True)(0).BackColor = Color.DodgerBlue Then
                ElseIf (Me.Controls.Find("rtbCard" & i & "B1", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & i & "B1", True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & i & "I1", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & i & "I1", True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & i & "N1", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & i & "N1", True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & i & "G1", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & i & "G1", True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & i & "O1", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & i & "O1", True)(0).BackColor = Color.DodgerBlue) Then
                    ' count tallies qualifying rows for this card only.
                    count = count + 1

                    ' The row's cells go into temparr, named from each entry of bingoArr with the
                    ' row digit appended, so they can be repainted if the card wins.
                    For Each letter As String In bingoArr
                        temparr.Add(Me.Controls.Find("rtbCard" & i & letter & "1", True)(0))
                    Next

                End If

                'checking second horizlines
                If Me.Controls.Find("rtbCard" & i & "B2", True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & i & "I2", True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & i & "N2", True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & i & "G2", True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & i & "O2", True)(0).BackColor = Color.DodgerBlue Then
                ElseIf (Me.Controls.Find("rtbCard" & i & "B2", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & i & "B2", True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & i & "I2", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & i & "I2", True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & i & "N2", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & i & "N2", True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & i & "G2", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & i & "G2", True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & i & "O2", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & i & "O2", True)(0).BackColor = Color.DodgerBlue) Then
                    count = count + 1

                    For Each letter As String In bingoArr
                        ' Later rows append after earlier ones, so temparr holds five cells for
                        ' each qualifying row, up to 25 if all five rows qualify.
                        temparr.Add(Me.Controls.Find("rtbCard" & i & letter & "2", True)(0))
                    Next

                End If

                'checking third horizlines
                If Me.Controls.Find("rtbCard" & i & "B3", True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & i & "I3", True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & i & "N3", True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & i & "G3", True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & i & "O3", True)(0).BackColor = Color.DodgerBlue Then
                ElseIf (Me.Controls.Find("rtbCard" & i & "B3", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & i & "B3", True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & i & "I3", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & i & "I3", True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & i & "N3", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & i & "N3", True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & i & "G3", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & i & "G3", True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & i & "O3", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & i & "O3", True)(0).BackColor = Color.DodgerBlue) Then
                    count = count + 1

                    For Each letter As String In bingoArr
                        temparr.Add(Me.Controls.Find("rtbCard" & i & letter & "3", True)(0))
                    Next

                End If

                'checking 4th horizlines
                If Me.Controls.Find("rtbCard" & i & "B4", True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & i & "I4", True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & i & "N4", True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & i & "G4", True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & i & "O4", True)(0).BackColor = Color.DodgerBlue Then
                ElseIf (Me.Controls.Find("rtbCard" & i & "B4", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & i & "B4", True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & i & "I4", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & i & "I4", True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & i & "N4", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & i & "N4", True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & i & "G4", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & i & "G4", True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & i & "O4", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & i & "O4", True)(0).BackColor = Color.DodgerBlue) Then
                    count = count + 1

                    For Each letter As String In bingoArr
                        temparr.Add(Me.Controls.Find("rtbCard" & i & letter & "4", True)(0))
                    Next

                End If


                'checking 5th horizlines
                If Me.Controls.Find("rtbCard" & i & "B5", True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & i & "I5", True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & i & "N5", True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & i & "G5", True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & i & "O5", True)(0).BackColor = Color.DodgerBlue Then
                ElseIf (Me.Controls.Find("rtbCard" & i & "B5", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & i & "B5", True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & i & "I5", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & i & "I5", True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & i & "N5", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & i & "N5", True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & i & "G5", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & i & "G5", True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & i & "O5", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & i & "O5", True)(0).BackColor = Color.DodgerBlue) Then
                    count = count + 1

                    For Each letter As String In bingoArr
                        temparr.Add(Me.Controls.Find("rtbCard" & i & letter & "5", True)(0))
                    Next

                End If


                ' Exactly three rows are required. Suppose rows 1, 2 and 4 qualify, row 3 is all
                ' DodgerBlue and row 5 has another colour: count is 3 and temparr holds 15 cells.
                ' If a fourth row also qualified, count would be 4 and nothing here would run.
                If count = 3 Then
                    ' Each collected control is cast to RichTextBox, so these cells must be of
                    ' that type or the loop throws.
                    For Each ctrlAdd As RichTextBox In temparr
                        ctrlAdd.BackColor = Color.DodgerBlue
                        ' The N3 cell gets a text colour equal to its new DodgerBlue fill, so its
                        ' text no longer shows against the background.
                        If ctrlAdd.Name.Contains("N3") Then
                            ctrlAdd.ForeColor = Color.DodgerBlue
                        End If
                    Next
                    ' This is set to True and never cleared here, so it stays True once any card
                    ' wins. Later cards in the same pass are still checked and can also be
                    ' repainted.
                    flagJackpot = True
                End If
            End If
        Next
    End Sub

End Class
