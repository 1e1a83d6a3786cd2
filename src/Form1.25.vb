' Checks each of up to ten bingo cards for a two-line horizontal win, reading the state of each
' card only from the colors of named RichTextBox cells on the form. For every card whose
' registration label reads "Card Registered", each of its five rows is tested. A row that is
' already entirely DodgerBlue is skipped as previously won, while a row whose cells are all either
' Red or DodgerBlue is counted and its cells are collected. When a card ends with exactly two
' counted rows, those cells are repainted DodgerBlue and the shared flagBingo field is set, so the
' colors themselves carry the result into later checks.
Partial Public Class Form1
    Inherits Form

    ''' <summary>
    ''' Returns nothing; its only outputs are cell colors and flagBingo. The flag is set to True on
    ''' a win but never cleared here, so once any card wins it stays True for whatever reads it
    ''' afterwards.
    ''' </summary>
    Private Sub TwoHorizontalLines()
        Dim countBingo As Integer = 1
        ' Counts the rows on the current card that are fully marked but not yet won.
        Dim rowCount As Integer
        ' Holds the controls of the counted rows, five per row, so with rowCount 2 it holds the
        ' ten cells that the win step repaints.
        Dim rowCells As ArrayList

        Do Until countBingo > 10
            ' Controls.Find also searches child containers and returns an array, so (0) takes the
            ' first match. If no control has the name, the array is empty and the indexing throws,
            ' so every label and cell name built here must exist on the form. Cards that are not
            ' registered are skipped without touching any cell.
            If Me.Controls.Find("lblRegisterCard" & countBingo, True)(0).Text = "Card Registered" Then

                ' Serves as the loop variable that walks rowCells, so each collected control is
                ' converted to RichTextBox there and must be one.
                Dim rtb As RichTextBox

                ' Both values start fresh for each card, so counted rows from one card never add
                ' to another card's total.
                rowCount = 0
                rowCells = New ArrayList

                'checker 1
                '------------------------------
                rowCells = New ArrayList
                rowCount = 0

                ' Each row check has two branches. The first branch, all five cells DodgerBlue,
                ' means an earlier win already recolored the row, so it must not count again;
                ' without this branch a won row would keep counting and could produce a second
                ' win. The second branch counts the row when every cell is Red or DodgerBlue, so a
                ' row that mixes Red cells with DodgerBlue cells left by a past win still counts.
                If Me.Controls.Find("rtbCard" & countBingo & "B1", True)(0).BackColor = Color.DodgerBlue And
               Me.Controls.Find("rtbCard" & countBingo & "I1", True)(0).BackColor = Color.DodgerBlue And
               Me.Controls.Find("rtbCard" & countBingo & "N1", True)(0).BackColor = Color.DodgerBlue And
               Me.Controls.Find("rtbCard" & countBingo & "G1", True)(0).BackColor = Color.DodgerBlue And
               Me.Controls.Find("rtbCard" & countBingo & "O1", True)(0).BackColor = Color.DodgerBlue Then
                    'do nothing
                ElseIf (Me.Controls.Find("rtbCard" & countBingo & "B1", True)(0).BackColor = Color.Red Or
                   Me.Controls.Find("rtbCard" & countBingo & "B1", True)(0).BackColor = Color.DodgerBlue) And
               (Me.Controls.Find("rtbCard" & countBingo & "I1", True)(0).BackColor = Color.Red Or
                   Me.Controls.Find("rtbCard" & countBingo & "I1", True)(0).BackColor = Color.DodgerBlue) And
               (Me.Controls.Find("rtbCard" & countBingo & "N1", True)(0).BackColor = Color.Red Or
                   Me.Controls.Find("rtbCard" & countBingo & "N1", True)(0).BackColor = Color.DodgerBlue) And
               (Me.Controls.Find("rtbCard" & countBingo & "G1", True)(0).BackColor = Color.Red Or
                   Me.Controls.Find("rtbCard" & countBingo & "G1", True)(0).BackColor = Color.DodgerBlue) And
               (Me.Controls.Find("rtbCard" & countBingo & "O1", True)(0).BackColor = Color.Red Or
                   Me.Controls.Find("rtbCard" & countBingo & "O1", True)(0).BackColor = Color.DodgerBlue) Then
                    ' A counted row adds one and queues its cells. A row with any cell in another
                    ' color matches neither branch and is ignored.
                    rowCount += 1

                    For Each s As String In bingoArr
                        ' Each cell name is built from a bingoArr entry plus the row digit, so the
                        ' cells collected for row 1 are the ones bingoArr lists, in its order.
                        rowCells.Add(Me.Controls.Find("rtbCard" & countBingo & s & "1", True)(0))
                    Next

                End If

                'checker 2
                '------------------------------
                If Me.Controls.Find("rtbCard" & countBingo & "B2", True)(0).BackColor = Color.DodgerBlue And
               Me.Controls.Find("rtbCard" & countBingo & "I2", True)(0).BackColor = Color.DodgerBlue And
               Me.Controls.Find("rtbCard" & countBingo & "N2", True)(0).BackColor = Color.DodgerBlue And
               Me.Controls.Find("rtbCard" & countBingo & "G2", True)(0).BackColor = Color.DodgerBlue And
               Me.Controls.Find("rtbCard" & countBingo & "O2", True)(0).BackColor = Color.DodgerBlue Then
                    'do nothing
                ElseIf (Me.Controls.Find("rtbCard" & countBingo & "B2", True)(0).BackColor = Color.Red Or
                   Me.Controls.Find("rtbCard" & countBingo & "B2", True)(0).BackColor = Color.DodgerBlue) And
                   (Me.Controls.Find("rtbCard" & countBingo & "I2", True)(0).BackColor = Color.Red Or
                   Me.Controls.Find("rtbCard" & countBingo & "I2", True)(0).BackColor = Color.DodgerBlue) And
                   (Me.Controls.Find("rtbCard" & countBingo & "N2", True)(0).BackColor = Color.Red Or
                   Me.Controls.Find("rtbCard" & countBingo & "N2", True)(0).BackColor = Color.DodgerBlue) And
                   (Me.Controls.Find("rtbCard" & countBingo & "G2", True)(0).BackColor = Color.Red Or
                   Me.Controls.Find("rtbCard" & countBingo & "G2", True)(0).BackColor = Color.DodgerBlue) And
                   (Me.Controls.Find("rtbCard" & countBingo & "O2", True)(0).BackColor = Color.Red Or
                   Me.Controls.Find("rtbCard" & countBingo & "O2", True)(0).BackColor = Color.DodgerBlue) Then
                    rowCount += 1

                    For Each s As String In bingoArr
                        rowCells.Add(Me.Controls.Find("rtbCard" & countBingo & s & "2", True)(0))
                    Next

                End If

                'checker 3
                '------------------------------
                If Me.Controls.Find("rtbCard" & countBingo & "B3", True)(0).BackColor = Color.DodgerBlue And
               Me.Controls.Find("rtbCard" & countBingo & "I3", True)(0).BackColor = Color.DodgerBlue And
               Me.Controls.Find("rtbCard" & countBingo & "N3", True)(0).BackColor = Color.DodgerBlue And
               Me.Controls.Find("rtbCard" & countBingo & "G3", True)(0).BackColor = Color.DodgerBlue And
               Me.Controls.Find("rtbCard" & countBingo & "O3", True)(0).BackColor = Color.DodgerBlue Then
                    'do nothing
                ElseIf (Me.Controls.Find("rtbCard" & countBingo & "B3", True)(0).BackColor = Color.Red Or
                   Me.Controls.Find("rtbCard" & countBingo & "B3", True)(0).BackColor = Color.DodgerBlue) And
                   (Me.Controls.Find("rtbCard" & countBingo & "I3", True)(0).BackColor = Color.Red Or
                   Me.Controls.Find("rtbCard" & countBingo & "I3", True)(0).BackColor = Color.DodgerBlue) And
                   (Me.Controls.Find("rtbCard" & countBingo & "N3", True)(0).BackColor = Color.Red Or
                   Me.Controls.Find("rtbCard" & countBingo & "N3", True)(0).BackColor = Color.DodgerBlue) And
                   (Me.Controls.Find("rtbCard" & countBingo & "G3", True)(0).BackColor = Color.Red Or
                   Me.Controls.Find("rtbCard" & countBingo & "G3", True)(0).BackColor = Color.DodgerBlue) And
                   (Me.Controls.Find("rtbCard" & countBingo & "O3", True)(0).BackColor = Color.Red Or
                   Me.Controls.Find("rtbCard" & countBingo & "O3", True)(0).BackColor = Color.DodgerBlue) Then
                    ' Example for card 3: row 1 is all Red, row 2 is all DodgerBlue, and row 3 has
                    ' four Red cells and one cell in another color. Row 1 counts, row 2 is skipped
                    ' as won and row 3 is ignored, so rowCount is 1 at this point.
                    rowCount += 1

                    For Each s As String In bingoArr
                        rowCells.Add(Me.Controls.Find("rtbCard" & countBingo & s & "3", True)(0))
                    Next

                End If


                'checker 4
                '------------------------------
                If Me.Controls.Find("rtbCard" & countBingo & "B4", True)(0).BackColor = Color.DodgerBlue And
               Me.Controls.Find("rtbCard" & countBingo & "I4", True)(0).BackColor = Color.DodgerBlue And
               Me.Controls.Find("rtbCard" & countBingo & "N4", True)(0).BackColor = Color.DodgerBlue And
               Me.Controls.Find("rtbCard" & countBingo & "G4", True)(0).BackColor = Color.DodgerBlue And
               Me.Controls.Find("rtbCard" & countBingo & "O4", True)(0).BackColor = Color.DodgerBlue Then
                    'do nothing
                ElseIf (Me.Controls.Find("rtbCard" & countBingo & "B4", True)(0).BackColor = Color.Red Or
                   Me.Controls.Find("rtbCard" & countBingo & "B4", True)(0).BackColor = Color.DodgerBlue) And
                   (Me.Controls.Find("rtbCard" & countBingo & "I4", True)(0).BackColor = Color.Red Or
                   Me.Controls.Find("rtbCard" & countBingo & "I4", True)(0).BackColor = Color.DodgerBlue) And
                   (Me.Controls.Find("rtbCard" & countBingo & "N4", True)(0).BackColor = Color.Red Or
                   Me.Controls.Find("rtbCard" & countBingo & "N4", True)(0).BackColor = Color.DodgerBlue) And
                   (Me.Controls.Find("rtbCard" & countBingo & "G4", True)(0).BackColor = Color.Red Or
                   Me.Controls.Find("rtbCard" & countBingo & "G4", True)(0).BackColor = Color.DodgerBlue) And
                   (Me.Controls.Find("rtbCard" & countBingo & "O4", True)(0).BackColor = Color.Red Or
                   Me.Controls.Find("rtbCard" & countBingo & "O4", True)(0).BackColor = Color.DodgerBlue) Then
                    ' Continuing that example, if row 4 is all Red, rowCount becomes 2. If row 5
                    ' were also all Red, the count would rise to 3 and the card would not win on
                    ' this pass.
                    rowCount += 1

                    For Each s As String In bingoArr
                        rowCells.Add(Me.Controls.Find("rtbCard" & countBingo & s & "4", True)(0))
                    Next

                End If

                'checker 5
                '------------------------------
                If Me.Controls.Find("rtbCard" & countBingo & "B5", True)(0).BackColor = Color.DodgerBlue And
               Me.Controls.Find("rtbCard" & countBingo & "I5", True)(0).BackColor = Color.DodgerBlue And
               Me.Controls.Find("rtbCard" & countBingo & "N5", True)(0).BackColor = Color.DodgerBlue And
               Me.Controls.Find("rtbCard" & countBingo & "G5", True)(0).BackColor = Color.DodgerBlue And
               Me.Controls.Find("rtbCard" & countBingo & "O5", True)(0).BackColor = Color.DodgerBlue Then
                    'do nothing
                ElseIf (Me.Controls.Find("rtbCard" & countBingo & "B5", True)(0).BackColor = Color.Red Or
                   Me.Controls.Find("rtbCard" & countBingo & "B5", True)(0).BackColor = Color.DodgerBlue) And
                   (Me.Controls.Find("rtbCard" & countBingo & "I5", True)(0).BackColor = Color.Red Or
                   Me.Controls.Find("rtbCard" & countBingo & "I5", True)(0).BackColor = Color.DodgerBlue) And
                   (Me.Controls.Find("rtbCard" & countBingo & "N5", True)(0).BackColor = Color.Red Or
                   Me.Controls.Find("rtbCard" & countBingo & "N5", True)(0).BackColor = Color.DodgerBlue) And
                   (Me.Controls.Find("rtbCard" & countBingo & "G5", True)(0).BackColor = Color.Red Or
                   Me.Controls.Find("rtbCard" & countBingo & "G5", True)(0).BackColor = Color.DodgerBlue) And
                   (Me.Controls.Find("rtbCard" & countBingo & "O5", True)(0).BackColor = Color.Red Or
                   Me.Controls.Find("rtbCard" & countBingo & "O5", True)(0).BackColor = Color.DodgerBlue) Then
                    rowCount += 1

                    For Each s As String In bingoArr
                        rowCells.Add(Me.Controls.Find("rtbCard" & countBingo & s & "5", True)(0))
                    Next

                End If

                ' Exactly two counted rows are required. One row, or three or more, recolors
                ' nothing and leaves flagBingo unchanged. For example, if rows 2 and 4 count, rowCount
                ' is 2 and their ten cells turn DodgerBlue, so a later pass sees both rows as
                ' already won.
                If rowCount = 2 Then

                    ' Repaints every collected cell, which gives both rows the all-DodgerBlue
                    ' pattern that the first branch of each row check skips on later calls.
                    For Each rtb In rowCells
                        rtb.BackColor = Color.DodgerBlue

                        ' Only the cell whose name contains N3 also gets its text color set to
                        ' DodgerBlue, the same as its background. The names follow the pattern
                        ' rtbCard, card number, entry, row, so only the N entry in row 3 produces
                        ' that substring.
                        If rtb.Name.Contains("N3") Then
                            rtb.ForeColor = Color.DodgerBlue
                        End If
                    Next

                    ' This runs for each winning card, so several cards can win and be recolored
                    ' in one call, but the flag only records that at least one did.
                    flagBingo = True

                End If

            End If

            ' Moves to the next card whether or not the current one was registered; the loop ends
            ' after card 10.
            countBingo += 1

        Loop

    End Sub

End Class
