' Scans bingo cards 1 to 10 on the form and, for each card whose registration label reads "Card
' Registered", tests its five columns, five rows and two diagonals. A cell is read by its control
' name, rtbCard plus card number, column letter and row digit. A cell counts as covered when its
' BackColor is Red or DodgerBlue, and a line whose five cells are all DodgerBlue is skipped. When
' one card has at least two counted columns, at least two counted rows and both diagonals, the
' cells gathered for those lines are painted DodgerBlue and the shared flagJackpot field is set to
' True. All state lives in the controls' colors, so a line painted here no longer counts on a
' later call.
Partial Public Class Form1
    Inherits Form

    ''' <summary>
    ''' Returns nothing. Its only outputs are the repainted cells and flagJackpot. Each card is
    ''' judged on its own, and a card that does not meet the pattern is left untouched. Every
    ''' control name built here must exist: Controls.Find returns an empty array for an unknown
    ''' name, and indexing it with (0) then throws.
    ''' </summary>
    Private Sub TwoOfEachJackpot()
        ' Card number, from 1 through 10. The Do...Loop Until runs its body before testing, so
        ' card 1 is always examined and the loop stops once regcount reaches 11.
        Dim regcount As Integer = 1
        Do
            ' Unregistered cards are skipped entirely. The three counters and three lists are
            ' declared inside this branch, so they start fresh at zero and empty for every
            ' registered card.
            If Controls.Find("lblRegisterCard" + CStr(regcount), True)(0).Text = "Card Registered" Then
                ' Tallies qualifying columns. 0 means none, 1 means one, and 2 means two or more.
                ' The jackpot test only asks whether this equals 2.
                Dim bsidecheck As Integer = 0 ' B checker
                ' Collects the cells of the qualifying columns. Its ten-cell cap means it ends up
                ' holding the first two qualifying columns found, in B, I, N, G, O order.
                Dim bstr As New ArrayList
                ' An all-DodgerBlue column is left out of the count. The ElseIf then accepts a
                ' column only if each of its five cells is Red or DodgerBlue, so at least one Red
                ' cell is needed for it to count. VB's And and Or evaluate both operands, so every
                ' cell in the condition is looked up even after one comparison has already failed.
                If Controls.Find("rtbCard" + CStr(regcount) + "B1", True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" + CStr(regcount) + "B2", True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" + CStr(regcount) + "B3", True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" + CStr(regcount) + "B4", True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" + CStr(regcount) + "B5", True)(0).BackColor = Color.DodgerBlue Then
                    ' do nothing
                ElseIf (Controls.Find("rtbCard" + CStr(regcount) + "B1", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" + CStr(regcount) + "B1", True)(0).BackColor = Color.DodgerBlue) And (Controls.Find("rtbCard" + CStr(regcount) + "B2", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" + CStr(regcount) + "B2", True)(0).BackColor = Color.DodgerBlue) And (Controls.Find("rtbCard" + CStr(regcount) + "B3", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" + CStr(regcount) + "B3", True)(0).BackColor = Color.DodgerBlue) And (Controls.Find("rtbCard" + CStr(regcount) + "B4", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" + CStr(regcount) + "B4", True)(0).BackColor = Color.DodgerBlue) And (Controls.Find("rtbCard" + CStr(regcount) + "B5", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" + CStr(regcount) + "B5", True)(0).BackColor = Color.DodgerBlue) Then
                    ' The B column is tested first, so the counter is still 0 here and is set
                    ' straight to 1 without the >= 1 check used for the later columns.
                    bsidecheck = 1
                    ' The list is always empty at this point, so this guard only matters for
                    ' consistency with the later columns.
                    If bstr.Count < 10 Then
                        Dim bsidecount As Integer = 1
                        Do
                            ' Appends B1 through B5 of this card. The loop runs with bsidecount 1
                            ' to 5 and ends when it reaches 6.
                            bstr.Add(Controls.Find("rtbCard" + CStr(regcount) + "B" + CStr(bsidecount), True)(0))
                            bsidecount += 1
                        Loop Until bsidecount = 6
                    End If
                End If
                If Controls.Find("rtbCard" + CStr(regcount) + "I1", True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" + CStr(regcount) + "I2", True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" + CStr(regcount) + "I3", True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" + CStr(regcount) + "I4", True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" + CStr(regcount) + "I5", True)(0).BackColor = Color.DodgerBlue Then
                    ' do nothing
                ElseIf (Controls.Find("rtbCard" + CStr(regcount) + "I1", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" + CStr(regcount) + "I1", True)(0).BackColor = Color.DodgerBlue) And (Controls.Find("rtbCard" + CStr(regcount) + "I2", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" + CStr(regcount) + "I2", True)(0).BackColor = Color.DodgerBlue) And (Controls.Find("rtbCard" + CStr(regcount) + "I3", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" + CStr(regcount) + "I3", True)(0).BackColor = Color.DodgerBlue) And (Controls.Find("rtbCard" + CStr(regcount) + "I4", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" + CStr(regcount) + "I4", True)(0).BackColor = Color.DodgerBlue) And (Controls.Find("rtbCard" + CStr(regcount) + "I5", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" + CStr(regcount) + "I5", True)(0).BackColor = Color.DodgerBlue) Then
                    If bsidecheck >= 1 Then
                        bsidecheck = 2
                    Else
                        bsidecheck = 1
                    End If
                    ' With five cells per column the list holds 0, 5 or 10 cells. Once two columns
                    ' have been added it is full, and a third qualifying column still raises the
                    ' counter but adds no cells.
                    If bstr.Count < 10 Then
                        Dim isidecount As Integer = 1
                        Do
                            bstr.Add(Controls.Find("rtbCard" + CStr(regcount) + "I" + CStr(isidecount), True)(0))
                            isidecount += 1
                        Loop Until isidecount = 6
                    End If
                End If
                ' N column test. The N3 cell is part of this column, the middle row and both
                ' diagonals, so it can be collected into several of the three lists.
                If Controls.Find("rtbCard" + CStr(regcount) + "N1", True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" + CStr(regcount) + "N2", True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" + CStr(regcount) + "N3", True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" + CStr(regcount) + "N4", True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" + CStr(regcount) + "N5", True)(0).BackColor = Color.DodgerBlue Then
                    ' do nothing
                ElseIf (Controls.Find("rtbCard" + CStr(regcount) + "N1", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" + CStr(regcount) + "N1", True)(0).BackColor = Color.DodgerBlue) And (Controls.Find("rtbCard" + CStr(regcount) + "N2", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" + CStr(regcount) + "N2", True)(0).BackColor = Color.DodgerBlue) And (Controls.Find("rtbCard" + CStr(regcount) + "N3", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" + CStr(regcount) + "N3", True)(0).BackColor = Color.DodgerBlue) And (Controls.Find("rtbCard" + CStr(regcount) + "N4", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" + CStr(regcount) + "N4", True)(0).BackColor = Color.DodgerBlue) And (Controls.Find("rtbCard" + CStr(regcount) + "N5", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" + CStr(regcount) + "N5", True)(0).BackColor = Color.DodgerBlue) Then
                    If bsidecheck >= 1 Then
                        bsidecheck = 2
                    Else
                        bsidecheck = 1
                    End If
                    If bstr.Count < 10 Then
                        Dim nsidecount As Integer = 1
                        Do
                            bstr.Add(Controls.Find("rtbCard" + CStr(regcount) + "N" + CStr(nsidecount), True)(0))
                            nsidecount += 1
                        Loop Until nsidecount = 6
                    End If
                End If
                ' G column test, with the same counting and collecting as the earlier columns.
                ' Worked example: if only B and G qualify, the counter goes 0, 1, 2 and the list
                ' holds B1 to B5 followed by G1 to G5.
                If Controls.Find("rtbCard" + CStr(regcount) + "G1", True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" + CStr(regcount) + "G2", True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" + CStr(regcount) + "G3", True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" + CStr(regcount) + "G4", True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" + CStr(regcount) + "G5", True)(0).BackColor = Color.DodgerBlue Then
                    ' do nothing
                ElseIf (Controls.Find("rtbCard" + CStr(regcount) + "G1", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" + CStr(regcount) + "G1", True)(0).BackColor = Color.DodgerBlue) And (Controls.Find("rtbCard" + CStr(regcount) + "G2", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" + CStr(regcount) + "G2", True)(0).BackColor = Color.DodgerBlue) And (Controls.Find("rtbCard" + CStr(regcount) + "G3", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" + CStr(regcount) + "G3", True)(0).BackColor = Color.DodgerBlue) And (Controls.Find("rtbCard" + CStr(regcount) + "G4", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" + CStr(regcount) + "G4", True)(0).BackColor = Color.DodgerBlue) And (Controls.Find("rtbCard" + CStr(regcount) + "G5", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" + CStr(regcount) + "G5", True)(0).BackColor = Color.DodgerBlue) Then
                    If bsidecheck >= 1 Then
                        bsidecheck = 2
                    Else
                        bsidecheck = 1
                    End If
                    If bstr.Count < 10 Then
                        Dim gsidecount As Integer = 1
                        Do
                            bstr.Add(Controls.Find("rtbCard" + CStr(regcount) + "G" + CStr(gsidecount), True)(0))
                            gsidecount += 1
                        Loop Until gsidecount = 6
                    End If
                End If
                ' O column test. It is the last column checked, so if it qualifies after two
                ' others, only the counter changes and no cells are added.
                If Controls.Find("rtbCard" + CStr(regcount) + "O1", True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" + CStr(regcount) + "O2", True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" + CStr(regcount) + "O3", True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" + CStr(regcount) + "O4", True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" + CStr(regcount) + "O5", True)(0).BackColor = Color.DodgerBlue Then
                    ' do nothing
                ElseIf (Controls.Find("rtbCard" + CStr(regcount) + "O1", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" + CStr(regcount) + "O1", True)(0).BackColor = Color.DodgerBlue) And (Controls.Find("rtbCard" + CStr(regcount) + "O2", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" + CStr(regcount) + "O2", True)(0).BackColor = Color.DodgerBlue) And (Controls.Find("rtbCard" + CStr(regcount) + "O3", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" + CStr(regcount) + "O3", True)(0).BackColor = Color.DodgerBlue) And (Controls.Find("rtbCard" + CStr(regcount) + "O4", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" + CStr(regcount) + "O4", True)(0).BackColor = Color.DodgerBlue) And (Controls.Find("rtbCard" + CStr(regcount) + "O5", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" + CStr(regcount) + "O5", True)(0).BackColor = Color.DodgerBlue) Then
                    If bsidecheck >= 1 Then
                        bsidecheck = 2
                    Else
                        bsidecheck = 1
                    End If
                    If bstr.Count < 10 Then
                        Dim osidecount As Integer = 1
                        Do
                            bstr.Add(Controls.Find("rtbCard" + CStr(regcount) + "O" + CStr(osidecount), True)(0))
                            osidecount += 1
                        Loop Until osidecount = 6
                    End If
                End If
                '------------------HORIZONTAL-------------------------
                Dim bhorcheck As Integer = 0 ' B checker
                ' Collects cells of the qualifying rows, capped the same way as the column list.
                ' The bhorcheck counter declared above tallies rows with the same 0, 1, 2 rule.
                Dim bhorstr As New ArrayList
                ' Row 1 across B1, I1, N1, G1 and O1. It is skipped when all five are DodgerBlue
                ' and counted when every cell is Red or DodgerBlue.
                If Controls.Find("rtbCard" + CStr(regcount) + "B1", True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" + CStr(regcount) + "I1", True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" + CStr(regcount) + "N1", True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" + CStr(regcount) + "G1", True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" + CStr(regcount) + "O1", True)(0).BackColor = Color.DodgerBlue Then
                    ' do nothing
                ElseIf (Controls.Find("rtbCard" + CStr(regcount) + "B1", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" + CStr(regcount) + "B1", True)(0).BackColor = Color.DodgerBlue) And (Controls.Find("rtbCard" + CStr(regcount) + "I1", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" + CStr(regcount) + "I1", True)(0).BackColor = Color.DodgerBlue) And (Controls.Find("rtbCard" + CStr(regcount) + "N1", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" + CStr(regcount) + "N1", True)(0).BackColor = Color.DodgerBlue) And (Controls.Find("rtbCard" + CStr(regcount) + "G1", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" + CStr(regcount) + "G1", True)(0).BackColor = Color.DodgerBlue) And (Controls.Find("rtbCard" + CStr(regcount) + "O1", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" + CStr(regcount) + "O1", True)(0).BackColor = Color.DodgerBlue) Then
                    ' The counter is still 0 for row 1, so this branch always sets it to 1 here.
                    ' The >= 1 check only changes the result for rows 2 to 5.
                    If bhorcheck >= 1 Then
                        bhorcheck = 2
                    Else
                        bhorcheck = 1
                    End If
                    If bhorstr.Count < 10 Then
                        ' The row's cells are collected by appending each entry of bingoArr as the
                        ' letter part of the name with row digit 1. The cells added are exactly
                        ' the ones just tested only when bingoArr holds those five column letters.
                        For Each loopstr As String In bingoArr
                            bhorstr.Add(Controls.Find("rtbCard" + CStr(regcount) + loopstr + "1", True)(0))
                        Next
                    End If
                End If
                ' Row 2 test, identical to row 1 apart from the row digit.
                If Controls.Find("rtbCard" + CStr(regcount) + "B2", True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" + CStr(regcount) + "I2", True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" + CStr(regcount) + "N2", True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" + CStr(regcount) + "G2", True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" + CStr(regcount) + "O2", True)(0).BackColor = Color.DodgerBlue Then
                    ' do nothing
                ElseIf (Controls.Find("rtbCard" + CStr(regcount) + "B2", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" + CStr(regcount) + "B2", True)(0).BackColor = Color.DodgerBlue) And (Controls.Find("rtbCard" + CStr(regcount) + "I2", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" + CStr(regcount) + "I2", True)(0).BackColor = Color.DodgerBlue) And (Controls.Find("rtbCard" + CStr(regcount) + "N2", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" + CStr(regcount) + "N2", True)(0).BackColor = Color.DodgerBlue) And (Controls.Find("rtbCard" + CStr(regcount) + "G2", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" + CStr(regcount) + "G2", True)(0).BackColor = Color.DodgerBlue) And (Controls.Find("rtbCard" + CStr(regcount) + "O2", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" + CStr(regcount) + "O2", True)(0).BackColor = Color.DodgerBlue) Then
                    ' A second qualifying row lifts the counter to 2, which is the value the
                    ' jackpot test needs.
                    If bhorcheck >= 1 Then
                        bhorcheck = 2
                    Else
                        bhorcheck = 1
                    End If
                    ' The cap is checked before this row is appended, not per cell. Whether two
                    ' rows fill the list to ten depends on bingoArr having five entries.
                    If bhorstr.Count < 10 Then
                        For Each loopstr As String In bingoArr
                            bhorstr.Add(Controls.Find("rtbCard" + CStr(regcount) + loopstr + "2", True)(0))
                        Next
                    End If
                End If
                ' Row 3 test. This row contains N3, which is also in the N column and on both
                ' diagonals.
                If Controls.Find("rtbCard" + CStr(regcount) + "B3", True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" + CStr(regcount) + "I3", True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" + CStr(regcount) + "N3", True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" + CStr(regcount) + "G3", True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" + CStr(regcount) + "O3", True)(0).BackColor = Color.DodgerBlue Then
                    ' do nothing
                ElseIf (Controls.Find("rtbCard" + CStr(regcount) + "B3", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" + CStr(regcount) + "B3", True)(0).BackColor = Color.DodgerBlue) And (Controls.Find("rtbCard" + CStr(regcount) + "I3", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" + CStr(regcount) + "I3", True)(0).BackColor = Color.DodgerBlue) And (Controls.Find("rtbCard" + CStr(regcount) + "N3", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" + CStr(regcount) + "N3", True)(0).BackColor = Color.DodgerBlue) And (Controls.Find("rtbCard" + CStr(regcount) + "G3", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" + CStr(regcount) + "G3", True)(0).BackColor = Color.DodgerBlue) And (Controls.Find("rtbCard" + CStr(regcount) + "O3", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" + CStr(regcount) + "O3", True)(0).BackColor = Color.DodgerBlue) Then
                    If bhorcheck >= 1 Then
                        bhorcheck = 2
                    Else
                        bhorcheck = 1
                    End If
                    ' Any row found after the list has reached ten cells counts toward bhorcheck
                    ' but is not repainted later.
                    If bhorstr.Count < 10 Then
                        For Each loopstr As String In bingoArr
                            bhorstr.Add(Controls.Find("rtbCard" + CStr(regcount) + loopstr + "3", True)(0))
                        Next
                    End If
                End If
                ' Row 4 test, with the same skip, count and collect steps.
                If Controls.Find("rtbCard" + CStr(regcount) + "B4", True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" + CStr(regcount) + "I4", True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" + CStr(regcount) + "N4", True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" + CStr(regcount) + "G4", True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" + CStr(regcount) + "O4", True)(0).BackColor = Color.DodgerBlue Then
                    ' do nothing
                ElseIf (Controls.Find("rtbCard" + CStr(regcount) + "B4", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" + CStr(regcount) + "B4", True)(0).BackColor = Color.DodgerBlue) And (Controls.Find("rtbCard" + CStr(regcount) + "I4", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" + CStr(regcount) + "I4", True)(0).BackColor = Color.DodgerBlue) And (Controls.Find("rtbCard" + CStr(regcount) + "N4", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" + CStr(regcount) + "N4", True)(0).BackColor = Color.DodgerBlue) And (Controls.Find("rtbCard" + CStr(regcount) + "G4", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" + CStr(regcount) + "G4", True)(0).BackColor = Color.DodgerBlue) And (Controls.Find("rtbCard" + CStr(regcount) + "O4", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" + CStr(regcount) + "O4", True)(0).BackColor = Color.DodgerBlue) Then
                    If bhorcheck >= 1 Then
                        bhorcheck = 2
                    Else
                        bhorcheck = 1
                    End If
                    If bhorstr.Count < 10 Then
                        For Each loopstr As String In bingoArr
                            bhorstr.Add(Controls.Find("rtbCard" + CStr(regcount) + loopstr + "4", True)(0))
                        Next
                    End If
                End If
                ' Row 5 test. It is the last row, after which the row counter is final for this
                ' card.
                If Controls.Find("rtbCard" + CStr(regcount) + "B5", True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" + CStr(regcount) + "I5", True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" + CStr(regcount) + "N5", True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" + CStr(regcount) + "G5", True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" + CStr(regcount) + "O5", True)(0).BackColor = Color.DodgerBlue Then
                    ' do nothing
                ElseIf (Controls.Find("rtbCard" + CStr(regcount) + "B5", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" + CStr(regcount) + "B5", True)(0).BackColor = Color.DodgerBlue) And (Controls.Find("rtbCard" + CStr(regcount) + "I5", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" + CStr(regcount) + "I5", True)(0).BackColor = Color.DodgerBlue) And (Controls.Find("rtbCard" + CStr(regcount) + "N5", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" + CStr(regcount) + "N5", True)(0).BackColor = Color.DodgerBlue) And (Controls.Find("rtbCard" + CStr(regcount) + "G5", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" + CStr(regcount) + "G5", True)(0).BackColor = Color.DodgerBlue) And (Controls.Find("rtbCard" + CStr(regcount) + "O5", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" + CStr(regcount) + "O5", True)(0).BackColor = Color.DodgerBlue) Then
                    If bhorcheck >= 1 Then
                        bhorcheck = 2
                    Else
                        bhorcheck = 1
                    End If
                    ' The fifth row is only gathered if fewer than ten cells were collected from
                    ' earlier rows.
                    If bhorstr.Count < 10 Then
                        For Each loopstr As String In bingoArr
                            bhorstr.Add(Controls.Find("rtbCard" + CStr(regcount) + loopstr + "5", True)(0))
                        Next
                    End If
                End If
                '------------------DIAGONAL-------------------------
                Dim bdiacheck As Integer = 0 ' B checker
                ' Collects the cells of the two diagonals. bdiacheck, declared above, becomes 2
                ' only when both diagonals qualify, because there are only two.
                Dim bdiastr As New ArrayList
                ' Main diagonal B1, I2, N3, G4, O5. It is skipped when all five are DodgerBlue and
                ' counted when every cell is Red or DodgerBlue.
                If Controls.Find("rtbCard" + CStr(regcount) + "B1", True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" + CStr(regcount) + "I2", True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" + CStr(regcount) + "N3", True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" + CStr(regcount) + "G4", True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" + CStr(regcount) + "O5", True)(0).BackColor = Color.DodgerBlue Then
                    ' do nothing
                ElseIf (Controls.Find("rtbCard" + CStr(regcount) + "B1", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" + CStr(regcount) + "B1", True)(0).BackColor = Color.DodgerBlue) And (Controls.Find("rtbCard" + CStr(regcount) + "I2", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" + CStr(regcount) + "I2", True)(0).BackColor = Color.DodgerBlue) And (Controls.Find("rtbCard" + CStr(regcount) + "N3", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" + CStr(regcount) + "N3", True)(0).BackColor = Color.DodgerBlue) And (Controls.Find("rtbCard" + CStr(regcount) + "G4", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" + CStr(regcount) + "G4", True)(0).BackColor = Color.DodgerBlue) And (Controls.Find("rtbCard" + CStr(regcount) + "O5", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" + CStr(regcount) + "O5", True)(0).BackColor = Color.DodgerBlue) Then
                    ' This is the first diagonal tested, so the counter can only go from 0 to 1
                    ' here.
                    bdiacheck = 1
                    ' Row digit paired with each bingoArr entry. It starts at 1 and rises by one
                    ' per entry, so the first entry gets row 1, the second gets row 2, and so on.
                    Dim bdiacount As Integer = 1
                    If bdiastr.Count < 10 Then
                        For Each loopstr As String In bingoArr
                            ' The appended cells follow the tested diagonal only if bingoArr lists
                            ' its letters in B, I, N, G, O order. Otherwise a different set of
                            ' cells is collected.
                            bdiastr.Add(Controls.Find("rtbCard" + CStr(regcount) + loopstr + CStr(bdiacount), True)(0))
                            bdiacount += 1
                        Next
                    End If
                End If
                ' Anti-diagonal B5, I4, N3, G2, O1, tested in the same way. N3 lies on both
                ' diagonals, so it appears twice in the diagonal list when both qualify.
                If Controls.Find("rtbCard" + CStr(regcount) + "B5", True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" + CStr(regcount) + "I4", True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" + CStr(regcount) + "N3", True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" + CStr(regcount) + "G2", True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" + CStr(regcount) + "O1", True)(0).BackColor = Color.DodgerBlue Then
                    ' do nothing
                ElseIf (Controls.Find("rtbCard" + CStr(regcount) + "B5", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" + CStr(regcount) + "B5", True)(0).BackColor = Color.DodgerBlue) And (Controls.Find("rtbCard" + CStr(regcount) + "I4", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" + CStr(regcount) + "I4", True)(0).BackColor = Color.DodgerBlue) And (Controls.Find("rtbCard" + CStr(regcount) + "N3", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" + CStr(regcount) + "N3", True)(0).BackColor = Color.DodgerBlue) And (Controls.Find("rtbCard" + CStr(regcount) + "G2", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" + CStr(regcount) + "G2", True)(0).BackColor = Color.DodgerBlue) And (Controls.Find("rtbCard" + CStr(regcount) + "O1", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" + CStr(regcount) + "O1", True)(0).BackColor = Color.DodgerBlue) Then
                    ' Here the counter can only be 0 or 1, so testing for = 1 matches the >= 1
                    ' used for columns and rows. Both diagonals together give 2, and either one
                    ' alone gives 1.
                    If bdiacheck = 1 Then
                        bdiacheck = 2
                    Else
                        bdiacheck = 1
                    End If
                    ' Row digit for the anti-diagonal. It counts down from 5, so the first
                    ' bingoArr entry pairs with row 5 and the fifth entry with row 1.
                    Dim bDiaCount2 As Integer = 5
                    If bdiastr.Count < 10 Then
                        For Each loopstr As String In bingoArr
                            ' The list holds at most five cells before this diagonal is added, so
                            ' the ten-cell cap never blocks it.
                            bdiastr.Add(Controls.Find("rtbCard" + CStr(regcount) + loopstr + CStr(bDiaCount2), True)(0))
                            bDiaCount2 -= 1
                        Next
                    End If
                End If
                ' ------------------ FLIP IN COLORS ---------------------
                If bhorcheck = 2 And bsidecheck = 2 And bdiacheck = 2 Then
                    ' Reached only when the card has at least two columns, at least two rows and
                    ' both diagonals counted. Each list is cast element by element to RichTextBox,
                    ' which matches the rtb-named cells put into it.
                    For Each loopcontrol As RichTextBox In bhorstr
                        loopcontrol.BackColor = Color.DodgerBlue
                        ' The centre cell also gets a DodgerBlue ForeColor, so its text matches
                        ' its background. A name containing N3 matches only the centre cell among
                        ' the names built here.
                        If loopcontrol.Name.Contains("N3") Then
                            loopcontrol.ForeColor = Color.DodgerBlue
                        End If
                    Next
                    ' The diagonal cells are painted the same way. N3 may be visited more than
                    ' once, which is harmless because the assignments repeat the same colors.
                    For Each loopcontrol As RichTextBox In bdiastr
                        loopcontrol.BackColor = Color.DodgerBlue
                        If loopcontrol.Name.Contains("N3") Then
                            loopcontrol.ForeColor = Color.DodgerBlue
                        End If
                    Next
                    ' Column cells are painted last. After this every collected line is all
                    ' DodgerBlue, so on a later call these lines fall into the skip branch.
                    For Each loopcontrol As RichTextBox In bstr
                        loopcontrol.BackColor = Color.DodgerBlue
                        If loopcontrol.Name.Contains("N3") Then
                            loopcontrol.ForeColor = Color.DodgerBlue
                        End If
                    Next
                    ' Raised once per winning card but never cleared here. Later cards can still
                    ' win in the same pass, and the flag stays True for whatever code reads it.
                    flagJackpot = True
                End If
            End If
            ' Advances to the next card whether or not this one was registered or won. The loop
            ' exits after card 10.
            regcount += 1
        Loop Until regcount > 10
    End Sub
End Class
