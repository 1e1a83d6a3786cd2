' Scans up to ten bingo-style cards, each a 5×5 grid of rich text boxes, and looks for a winning
' pattern made of three qualifying lines on one registered card. Each cell is found by a name
' built from the card number, a letter B, I, N, G or O, and a digit 1 to 5, using Controls.Find. A
' line qualifies when every cell is Red or DodgerBlue but not all of them are DodgerBlue yet.
' Qualifying lines go into three lists, each with its own counter: letter groups, digit groups and
' the two diagonals. When the counters match an accepted combination, the cells in the matched
' lists are repainted DodgerBlue and the form's flagJackpot field is set to True.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Takes no arguments and returns nothing; it reads cell colors and writes back colors plus
    ''' flagJackpot. Every name it builds must exist on the form: Controls.Find returns an empty
    ''' array for a missing name, and indexing (0) on that array throws, which stops the scan of the
    ''' remaining cards.
    ''' </summary>
    Private Sub ThreeEasyLinesJackpot()
        ' Card numbers run from 1 to 10. The exit test sits at the bottom of the loop, so card 1
        ' is always examined, and the loop ends once n reaches 11.
        Dim n As Integer = 1
        Do

            ' Only cards whose registration label text equals "Card Registered" are scored; any
            ' other text skips every check for that card.
            If Controls.Find("lblRegisterCard" & n, True)(0).Text = "Card Registered" Then
                ' countLines and chkA track letter groups, meaning the five cells that share one
                ' letter, numbered 1 to 5. Each qualifying group adds 1 to the count and its five
                ' controls to the list, so chkA always holds five times countLines entries.
                Dim countLines As Integer = 0
                ' ArrayList stores plain Object references. The For Each loops below cast each
                ' item to RichTextBox, so every matched cell must be a RichTextBox or the cast
                ' throws InvalidCastException.
                Dim chkA As ArrayList = New ArrayList
                ' Each group gets a two-step test. If all five cells are already DodgerBlue, the
                ' empty Then branch skips the group, so a line painted by an earlier win is not
                ' counted again. Otherwise the group qualifies only if every cell is Red or
                ' DodgerBlue. For example, Red, Red, DodgerBlue, Red, Red qualifies, while five
                ' DodgerBlue cells, or any cell in another color, does not. VB's And and Or
                ' evaluate both sides, so every lookup runs even after a term is false.
                If Controls.Find("rtbCard" & n & "B1", True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" & n & "B2", True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" & n & "B3", True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" & n & "B4", True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" & n & "B5", True)(0).BackColor = Color.DodgerBlue Then
                ElseIf (Controls.Find("rtbCard" & n & "B1", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & n & "B1", True)(0).BackColor = Color.DodgerBlue) And (Controls.Find("rtbCard" & n & "B2", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & n & "B2", True)(0).BackColor = Color.DodgerBlue) And (Controls.Find("rtbCard" & n & "B3", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & n & "B3", True)(0).BackColor = Color.DodgerBlue) And (Controls.Find("rtbCard" & n & "B4", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & n & "B4", True)(0).BackColor = Color.DodgerBlue) And (Controls.Find("rtbCard" & n & "B5", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & n & "B5", True)(0).BackColor = Color.DodgerBlue) Then
                    ' countLines can reach 5 if every letter group qualifies, but the win checks
                    ' below only act on the values 1 and 2.
                    countLines += 1
                    For i = 1 To 5
                        chkA.Add(Controls.Find("rtbCard" & n & "B" & i, True)(0))
                    Next
                End If
                If Controls.Find("rtbCard" & n & "I1", True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" & n & "I2", True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" & n & "I3", True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" & n & "I4", True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" & n & "I5", True)(0).BackColor = Color.DodgerBlue Then
                ElseIf (Controls.Find("rtbCard" & n & "I1", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & n & "I1", True)(0).BackColor = Color.DodgerBlue) And (Controls.Find("rtbCard" & n & "I2", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & n & "I2", True)(0).BackColor = Color.DodgerBlue) And (Controls.Find("rtbCard" & n & "I3", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & n & "I3", True)(0).BackColor = Color.DodgerBlue) And (Controls.Find("rtbCard" & n & "I4", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & n & "I4", True)(0).BackColor = Color.DodgerBlue) And (Controls.Find("rtbCard" & n & "I5", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & n & "I5", True)(0).BackColor = Color.DodgerBlue) Then
                    countLines += 1
                    For i = 1 To 5
                        chkA.Add(Controls.Find("rtbCard" & n & "I" & i, True)(0))
                    Next
                End If
                ' Same two-step test for the N group; N3 is the center cell, which the N group
                ' shares with digit group 3 and both diagonals.
                If Controls.Find("rtbCard" & n & "N1", True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" & n & "N2", True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" & n & "N3", True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" & n & "N4", True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" & n & "N5", True)(0).BackColor = Color.DodgerBlue Then
                ElseIf (Controls.Find("rtbCard" & n & "N1", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & n & "N1", True)(0).BackColor = Color.DodgerBlue) And (Controls.Find("rtbCard" & n & "N2", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & n & "N2", True)(0).BackColor = Color.DodgerBlue) And (Controls.Find("rtbCard" & n & "N3", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & n & "N3", True)(0).BackColor = Color.DodgerBlue) And (Controls.Find("rtbCard" & n & "N4", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & n & "N4", True)(0).BackColor = Color.DodgerBlue) And (Controls.Find("rtbCard" & n & "N5", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & n & "N5", True)(0).BackColor = Color.DodgerBlue) Then
                    countLines += 1
                    For i = 1 To 5
                        chkA.Add(Controls.Find("rtbCard" & n & "N" & i, True)(0))
                    Next
                End If
                ' Same two-step test for the G group.
                If Controls.Find("rtbCard" & n & "G1", True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" & n & "G2", True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" & n & "G3", True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" & n & "G4", True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" & n & "G5", True)(0).BackColor = Color.DodgerBlue Then
                ElseIf (Controls.Find("rtbCard" & n & "G1", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & n & "G1", True)(0).BackColor = Color.DodgerBlue) And (Controls.Find("rtbCard" & n & "G2", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & n & "G2", True)(0).BackColor = Color.DodgerBlue) And (Controls.Find("rtbCard" & n & "G3", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & n & "G3", True)(0).BackColor = Color.DodgerBlue) And (Controls.Find("rtbCard" & n & "G4", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & n & "G4", True)(0).BackColor = Color.DodgerBlue) And (Controls.Find("rtbCard" & n & "G5", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & n & "G5", True)(0).BackColor = Color.DodgerBlue) Then
                    countLines += 1
                    For i = 1 To 5
                        chkA.Add(Controls.Find("rtbCard" & n & "G" & i, True)(0))
                    Next
                End If
                ' Same two-step test for the O group.
                If Controls.Find("rtbCard" & n & "O1", True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" & n & "O2", True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" & n & "O3", True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" & n & "O4", True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" & n & "O5", True)(0).BackColor = Color.DodgerBlue Then
                ElseIf (Controls.Find("rtbCard" & n & "O1", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & n & "O1", True)(0).BackColor = Color.DodgerBlue) And (Controls.Find("rtbCard" & n & "O2", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & n & "O2", True)(0).BackColor = Color.DodgerBlue) And (Controls.Find("rtbCard" & n & "O3", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & n & "O3", True)(0).BackColor = Color.DodgerBlue) And (Controls.Find("rtbCard" & n & "O4", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & n & "O4", True)(0).BackColor = Color.DodgerBlue) And (Controls.Find("rtbCard" & n & "O5", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & n & "O5", True)(0).BackColor = Color.DodgerBlue) Then
                    countLines += 1
                    For i = 1 To 5
                        chkA.Add(Controls.Find("rtbCard" & n & "O" & i, True)(0))
                    Next
                End If
                ' countC and chkC track digit groups, meaning the cell with one digit under each
                ' of the five letters, for example B1, I1, N1, G1, O1.
                Dim countC As Integer = 0
                Dim chkC As ArrayList = New ArrayList
                ' Digit group 1, tested with the same skip-if-all-DodgerBlue and Red-or-DodgerBlue
                ' rules as the letter groups.
                If Controls.Find("rtbCard" & n & "B1", True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" & n & "I1", True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" & n & "N1", True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" & n & "G1", True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" & n & "O1", True)(0).BackColor = Color.DodgerBlue Then
                ElseIf (Controls.Find("rtbCard" & n & "B1", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & n & "B1", True)(0).BackColor = Color.DodgerBlue) And (Controls.Find("rtbCard" & n & "I1", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & n & "I1", True)(0).BackColor = Color.DodgerBlue) And (Controls.Find("rtbCard" & n & "N1", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & n & "N1", True)(0).BackColor = Color.DodgerBlue) And (Controls.Find("rtbCard" & n & "G1", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & n & "G1", True)(0).BackColor = Color.DodgerBlue) And (Controls.Find("rtbCard" & n & "O1", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & n & "O1", True)(0).BackColor = Color.DodgerBlue) Then
                    countC += 1
                    ' The test above uses the literal letters B, I, N, G, O, but the added
                    ' controls come from names built from the entries of bingoArr. The list
                    ' therefore matches the tested cells only if bingoArr yields exactly those
                    ' five letters.
                    For Each s As String In bingoArr
                        chkC.Add(Controls.Find("rtbCard" & n & s & "1", True)(0))
                    Next
                End If
                ' Digit group 2.
                If Controls.Find("rtbCard" & n & "B2", True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" & n & "I2", True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" & n & "N2", True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" & n & "G2", True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" & n & "O2", True)(0).BackColor = Color.DodgerBlue Then
                ElseIf (Controls.Find("rtbCard" & n & "B2", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & n & "B2", True)(0).BackColor = Color.DodgerBlue) And (Controls.Find("rtbCard" & n & "I2", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & n & "I2", True)(0).BackColor = Color.DodgerBlue) And (Controls.Find("rtbCard" & n & "N2", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & n & "N2", True)(0).BackColor = Color.DodgerBlue) And (Controls.Find("rtbCard" & n & "G2", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & n & "G2", True)(0).BackColor = Color.DodgerBlue) And (Controls.Find("rtbCard" & n & "O2", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & n & "O2", True)(0).BackColor = Color.DodgerBlue) Then
                    countC += 1
                    For Each s As String In bingoArr
                        chkC.Add(Controls.Find("rtbCard" & n & s & "2", True)(0))
                    Next
                End If
                ' Digit group 3, which includes the center cell N3.
                If Controls.Find("rtbCard" & n & "B3", True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" & n & "I3", True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" & n & "N3", True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" & n & "G3", True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" & n & "O3", True)(0).BackColor = Color.DodgerBlue Then
                ElseIf (Controls.Find("rtbCard" & n & "B3", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & n & "B3", True)(0).BackColor = Color.DodgerBlue) And (Controls.Find("rtbCard" & n & "I3", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & n & "I3", True)(0).BackColor = Color.DodgerBlue) And (Controls.Find("rtbCard" & n & "N3", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & n & "N3", True)(0).BackColor = Color.DodgerBlue) And (Controls.Find("rtbCard" & n & "G3", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & n & "G3", True)(0).BackColor = Color.DodgerBlue) And (Controls.Find("rtbCard" & n & "O3", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & n & "O3", True)(0).BackColor = Color.DodgerBlue) Then
                    countC += 1
                    For Each s As String In bingoArr
                        chkC.Add(Controls.Find("rtbCard" & n & s & "3", True)(0))
                    Next
                End If
                ' Digit group 4.
                If Controls.Find("rtbCard" & n & "B4", True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" & n & "I4", True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" & n & "N4", True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" & n & "G4", True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" & n & "O4", True)(0).BackColor = Color.DodgerBlue Then
                ElseIf (Controls.Find("rtbCard" & n & "B4", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & n & "B4", True)(0).BackColor = Color.DodgerBlue) And (Controls.Find("rtbCard" & n & "I4", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & n & "I4", True)(0).BackColor = Color.DodgerBlue) And (Controls.Find("rtbCard" & n & "N4", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & n & "N4", True)(0).BackColor = Color.DodgerBlue) And (Controls.Find("rtbCard" & n & "G4", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & n & "G4", True)(0).BackColor = Color.DodgerBlue) And (Controls.Find("rtbCard" & n & "O4", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & n & "O4", True)(0).BackColor = Color.DodgerBlue) Then
                    countC += 1
                    For Each s As String In bingoArr
                        chkC.Add(Controls.Find("rtbCard" & n & s & "4", True)(0))
                    Next
                End If
                ' Digit group 5.
                If Controls.Find("rtbCard" & n & "B5", True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" & n & "I5", True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" & n & "N5", True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" & n & "G5", True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" & n & "O5", True)(0).BackColor = Color.DodgerBlue Then
                ElseIf (Controls.Find("rtbCard" & n & "B5", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & n & "B5", True)(0).BackColor = Color.DodgerBlue) And (Controls.Find("rtbCard" & n & "I5", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & n & "I5", True)(0).BackColor = Color.DodgerBlue) And (Controls.Find("rtbCard" & n & "N5", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & n & "N5", True)(0).BackColor = Color.DodgerBlue) And (Controls.Find("rtbCard" & n & "G5", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & n & "G5", True)(0).BackColor = Color.DodgerBlue) And (Controls.Find("rtbCard" & n & "O5", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & n & "O5", True)(0).BackColor = Color.DodgerBlue) Then
                    countC += 1
                    For Each s As String In bingoArr
                        chkC.Add(Controls.Find("rtbCard" & n & s & "5", True)(0))
                    Next
                End If

                ' countD and chkD track the two diagonals, so countD is at most 2. Both diagonals
                ' pass through N3, so if both qualify, the N3 control appears twice in chkD.
                Dim countD As Integer = 0
                Dim chkD As ArrayList = New ArrayList
                ' The diagonal from B1 to O5, where the digit rises with each letter.
                If Controls.Find("rtbCard" & n & "B1", True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" & n & "I2", True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" & n & "N3", True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" & n & "G4", True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" & n & "O5", True)(0).BackColor = Color.DodgerBlue Then
                ElseIf (Controls.Find("rtbCard" & n & "B1", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & n & "B1", True)(0).BackColor = Color.DodgerBlue) And (Controls.Find("rtbCard" & n & "I2", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & n & "I2", True)(0).BackColor = Color.DodgerBlue) And (Controls.Find("rtbCard" & n & "N3", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & n & "N3", True)(0).BackColor = Color.DodgerBlue) And (Controls.Find("rtbCard" & n & "G4", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & n & "G4", True)(0).BackColor = Color.DodgerBlue) And (Controls.Find("rtbCard" & n & "O5", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & n & "O5", True)(0).BackColor = Color.DodgerBlue) Then
                    countD += 1
                    ' cnt pairs the first bingoArr entry with digit 1 and each later entry with
                    ' the next digit. This adds B1, I2, N3, G4, O5 only when bingoArr lists B, I,
                    ' N, G, O in that order.
                    Dim cnt As Integer = 1
                    For Each s As String In bingoArr
                        chkD.Add(Controls.Find("rtbCard" & n & s & cnt, True)(0))
                        cnt += 1
                    Next
                End If
                ' The opposite diagonal from B5 to O1.
                If Controls.Find("rtbCard" & n & "B5", True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" & n & "I4", True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" & n & "N3", True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" & n & "G2", True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" & n & "O1", True)(0).BackColor = Color.DodgerBlue Then
                ElseIf (Controls.Find("rtbCard" & n & "B5", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & n & "B5", True)(0).BackColor = Color.DodgerBlue) And (Controls.Find("rtbCard" & n & "I4", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & n & "I4", True)(0).BackColor = Color.DodgerBlue) And (Controls.Find("rtbCard" & n & "N3", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & n & "N3", True)(0).BackColor = Color.DodgerBlue) And (Controls.Find("rtbCard" & n & "G2", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & n & "G2", True)(0).BackColor = Color.DodgerBlue) And (Controls.Find("rtbCard" & n & "O1", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & n & "O1", True)(0).BackColor = Color.DodgerBlue) Then
                    countD += 1
                    ' Counting down from 5 pairs the letters with 5, 4, 3, 2, 1, which gives B5,
                    ' I4, N3, G2, O1 under the same order requirement on bingoArr.
                    Dim cnt As Integer = 5
                    For Each s As String In bingoArr
                        chkD.Add(Controls.Find("rtbCard" & n & s & cnt, True)(0))
                        cnt -= 1
                    Next
                End If

                ' Five accepted combinations follow, each totaling three groups: one of each list,
                ' two digit plus one letter, two digit plus one diagonal, one digit plus two
                ' letter, and two letter plus one diagonal. The tests use exact equality, so
                ' countC=2 with countLines=2 matches none of them. Example: the B group is all
                ' Red, digit group 2 is Red except I2, which is DodgerBlue, and the B1 to O5
                ' diagonal is Red. That gives 1, 1, 1, so this block paints 15 entries covering 13
                ' distinct cells, because B1 and B2 each appear in two lists.
                If countC = 1 And countLines = 1 And countD = 1 Then
                    For Each ric As RichTextBox In chkC
                        ' A cell listed twice is simply painted twice with the same color, so
                        ' intersections need no special handling.
                        ric.BackColor = Color.DodgerBlue
                        ' Within these names, Contains("N3") matches only the center cell, because
                        ' every other name ends in a different letter-digit pair. Its ForeColor is
                        ' set to the same DodgerBlue as its background, so any text it holds no
                        ' longer shows.
                        If ric.Name.Contains("N3") Then
                            ric.ForeColor = Color.DodgerBlue
                        End If
                    Next
                    For Each ric As RichTextBox In chkD
                        ric.BackColor = Color.DodgerBlue
                        If ric.Name.Contains("N3") Then
                            ric.ForeColor = Color.DodgerBlue
                        End If
                    Next
                    For Each ric As RichTextBox In chkA
                        ric.BackColor = Color.DodgerBlue
                        If ric.Name.Contains("N3") Then
                            ric.ForeColor = Color.DodgerBlue
                        End If
                    Next
                    ' This method only ever sets flagJackpot to True. Once any card wins, the flag
                    ' stays True for the rest of the scan and after the method returns.
                    flagJackpot = True
                End If
                ' When countC=2, countLines=1 and countD=1 all hold, this block and the next one
                ' both run. Each repaints its lists and sets the flag, so chkC is painted twice
                ' with no further effect.
                If countC = 2 And countLines = 1 Then
                    For Each ric As RichTextBox In chkC
                        ric.BackColor = Color.DodgerBlue
                        If ric.Name.Contains("N3") Then
                            ric.ForeColor = Color.DodgerBlue
                        End If
                    Next
                    For Each ric As RichTextBox In chkA
                        ric.BackColor = Color.DodgerBlue
                        If ric.Name.Contains("N3") Then
                            ric.ForeColor = Color.DodgerBlue
                        End If
                    Next
                    flagJackpot = True
                End If
                ' Two digit groups plus one diagonal, for example digit groups 1 and 5 with either
                ' diagonal; the letter-group list is left unpainted.
                If countC = 2 And countD = 1 Then
                    For Each ric As RichTextBox In chkC
                        ric.BackColor = Color.DodgerBlue
                        If ric.Name.Contains("N3") Then
                            ric.ForeColor = Color.DodgerBlue
                        End If
                    Next
                    For Each ric As RichTextBox In chkD
                        ric.BackColor = Color.DodgerBlue
                        If ric.Name.Contains("N3") Then
                            ric.ForeColor = Color.DodgerBlue
                        End If
                    Next
                    flagJackpot = True
                End If
                ' One digit group plus two letter groups; chkD is not painted even if a diagonal
                ' also qualified, since this test ignores countD.
                If countC = 1 And countLines = 2 Then
                    For Each ric As RichTextBox In chkC
                        ric.BackColor = Color.DodgerBlue
                        If ric.Name.Contains("N3") Then
                            ric.ForeColor = Color.DodgerBlue
                        End If
                    Next
                    For Each ric As RichTextBox In chkA
                        ric.BackColor = Color.DodgerBlue
                        If ric.Name.Contains("N3") Then
                            ric.ForeColor = Color.DodgerBlue
                        End If
                    Next
                    flagJackpot = True
                End If
                ' Two letter groups plus one diagonal; chkC is left as it is.
                If countLines = 2 And countD = 1 Then
                    For Each ric As RichTextBox In chkA
                        ric.BackColor = Color.DodgerBlue
                        If ric.Name.Contains("N3") Then
                            ric.ForeColor = Color.DodgerBlue
                        End If
                    Next
                    For Each ric As RichTextBox In chkD
                        ric.BackColor = Color.DodgerBlue
                        If ric.Name.Contains("N3") Then
                            ric.ForeColor = Color.DodgerBlue
                        End If
                    Next
                    flagJackpot = True
                End If
            End If
            ' Moves on to the next card whether this one was unregistered, lost or won, so several
            ' cards can win in one call.
            n += 1
        Loop Until n > 10
    End Sub
End Class
