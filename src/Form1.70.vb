' Looks for one column, one row and one diagonal on each registered card whose cells are all Red
' or DodgerBlue without all being DodgerBlue, and when a card has all three it paints them
' DodgerBlue and sets flagJackpot. Each card is a 5-by-5 grid of RichTextBox cells. They are found
' by name: "rtbCard", then the card number, then a letter B, I, N, G or O, then a digit 1–5.
' BackColor is the only state read from them. For each card, three separate finders (columns,
' rows, diagonals) each set an Integer flag and fill an ArrayList with the cells of the first line
' that qualifies. A final step acts only when all three flags are 1.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Takes no arguments and returns nothing; its only effects are recoloured cells and the form
    ''' field flagJackpot. VB's And and Or evaluate both operands, so every cell named in a
    ''' condition is looked up even when an earlier part already failed. All 25 cells of a
    ''' registered card must therefore exist, or Controls.Find(...)(0) indexes an empty array and
    ''' throws IndexOutOfRangeException. Passing True to Find searches child containers too.
    ''' </summary>
    Private Sub OneOfEachJackpot()

        ' Card number 1–10, concatenated straight into control names, so card 10 yields names such
        ' as "rtbCard10B1" and "lblRegisterCard10".
        Dim num As Integer
        ' Has two roles: a 1–5 loop counter inside the column finder, then, after being zeroed,
        ' the 0/1 flag for a qualifying diagonal.
        Dim matchBNV As Integer
        ' 0/1 flag set when any row (same digit across the five letters) qualifies.
        Dim matchWE As Integer
        ' 0/1 flag set by the column checks (one letter, digits 1–5), not by the row checks.
        Dim cardrows As Integer

        ' Cells of the first qualifying column; at most five entries, because additions stop once
        ' Count reaches 5.
        Dim SUrowarr As ArrayList
        ' Cells of the first qualifying row, filled the same way as the column list.
        Dim WErowarr As ArrayList
        ' Cells of the first qualifying diagonal; the main diagonal wins when both qualify,
        ' because it is tested first.
        Dim BNVjackpot As ArrayList

        ' Each card is judged on its own: flags and lists are reset per card, so a column on card
        ' 2 cannot combine with a row on card 3 to make a hit.
        For num = 1 To 10 Step 1
            ' Cards whose registration label text is anything other than exactly "Card Registered"
            ' are skipped entirely, including their recolouring.
            If Me.Controls.Find("lblRegisterCard" & num, True)(0).Text = "Card Registered" Then
                ' -------------SOUTHERN UPRIGHT FINDER STARTS HERE--------------- '

                cardrows = 0
                ' New list per card, with cardrows zeroed just above, so nothing from the previous
                ' card carries over.
                SUrowarr = New ArrayList
                ' Every line test has two tiers. If all five cells are already DodgerBlue, the
                ' empty branch runs: the line is neither flagged nor collected. Otherwise the
                ' ElseIf accepts the line only if each cell is Red or DodgerBlue, which means at
                ' least one is Red. Example: B1..B5 coloured Red, DodgerBlue, Red, Red, Red fails
                ' the first tier and passes the second, so cardrows becomes 1. A single cell of
                ' any other colour makes both tiers fail.
                If (Me.Controls.Find("rtbCard" & num & "B1", True)(0).BackColor = Color.DodgerBlue And
                                Me.Controls.Find("rtbCard" & num & "B2", True)(0).BackColor = Color.DodgerBlue And
                                Me.Controls.Find("rtbCard" & num & "B3", True)(0).BackColor = Color.DodgerBlue And
                                Me.Controls.Find("rtbCard" & num & "B4", True)(0).BackColor = Color.DodgerBlue And
                                Me.Controls.Find("rtbCard" & num & "B5", True)(0).BackColor = Color.DodgerBlue) Then

                ElseIf ((Me.Controls.Find("rtbCard" & num & "B1", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & num & "B1", True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & num & "B2", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & num & "B2", True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & num & "B3", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & num & "B3", True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & num & "B4", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & num & "B4", True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & num & "B5", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & num & "B5", True)(0).BackColor = Color.DodgerBlue)) Then
                    ' Set on every qualifying column, so a later column only sets it to 1 again.
                    cardrows = 1

                    ' The first qualifying column brings the list to five entries, so later ones
                    ' are flagged but not stored. If B and G both qualify, the list holds B1..B5
                    ' only.
                    If (SUrowarr.Count < 5) Then
                        ' matchBNV serves only as a counter here and ends at 6. It is zeroed
                        ' before the diagonal finder, where it becomes the diagonal flag.
                        For matchBNV = 1 To 5 Step 1
                            ' Stores the Control returned by Find. The recolouring loop later
                            ' casts each entry to RichTextBox, which throws InvalidCastException
                            ' if the named control is of another type.
                            SUrowarr.Add(Me.Controls.Find("rtbCard" & num & "B" & matchBNV, True)(0))
                        Next
                    End If
                End If

                If Me.Controls.Find("rtbCard" & num & "I1", True)(0).BackColor = Color.DodgerBlue And
                                Me.Controls.Find("rtbCard" & num & "I2", True)(0).BackColor = Color.DodgerBlue And
                                Me.Controls.Find("rtbCard" & num & "I3", True)(0).BackColor = Color.DodgerBlue And
                                Me.Controls.Find("rtbCard" & num & "I4", True)(0).BackColor = Color.DodgerBlue And
                                Me.Controls.Find("rtbCard" & num & "I5", True)(0).BackColor = Color.DodgerBlue Then

                ElseIf ((Me.Controls.Find("rtbCard" & num & "I1", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & num & "I1", True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & num & "I2", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & num & "I2", True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & num & "I3", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & num & "I3", True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & num & "I4", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & num & "I4", True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & num & "I5", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & num & "I5", True)(0).BackColor = Color.DodgerBlue)) Then
                    cardrows = 1

                    If (SUrowarr.Count < 5) Then
                        For matchBNV = 1 To 5 Step 1
                            SUrowarr.Add(Me.Controls.Find("rtbCard" & num & "I" & matchBNV, True)(0))
                        Next
                    End If
                End If

                ' Column N includes N3, the only cell whose text colour is also changed on a hit.
                If Me.Controls.Find("rtbCard" & num & "N1", True)(0).BackColor = Color.DodgerBlue And
                                Me.Controls.Find("rtbCard" & num & "N2", True)(0).BackColor = Color.DodgerBlue And
                                Me.Controls.Find("rtbCard" & num & "N3", True)(0).BackColor = Color.DodgerBlue And
                                Me.Controls.Find("rtbCard" & num & "N4", True)(0).BackColor = Color.DodgerBlue And
                                Me.Controls.Find("rtbCard" & num & "N5", True)(0).BackColor = Color.DodgerBlue Then

                ElseIf ((Me.Controls.Find("rtbCard" & num & "N1", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & num & "N1", True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & num & "N2", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & num & "N2", True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & num & "N3", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & num & "N3", True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & num & "N4", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & num & "N4", True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & num & "N5", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & num & "N5", True)(0).BackColor = Color.DodgerBlue)) Then
                    cardrows = 1

                    If (SUrowarr.Count < 5) Then
                        For matchBNV = 1 To 5 Step 1
                            SUrowarr.Add(Me.Controls.Find("rtbCard" & num & "N" & matchBNV, True)(0))
                        Next
                    End If
                End If

                ' Column G, same two-tier test.
                If Me.Controls.Find("rtbCard" & num & "G1", True)(0).BackColor = Color.DodgerBlue And
                                Me.Controls.Find("rtbCard" & num & "G2", True)(0).BackColor = Color.DodgerBlue And
                                Me.Controls.Find("rtbCard" & num & "G3", True)(0).BackColor = Color.DodgerBlue And
                                Me.Controls.Find("rtbCard" & num & "G4", True)(0).BackColor = Color.DodgerBlue And
                                Me.Controls.Find("rtbCard" & num & "G5", True)(0).BackColor = Color.DodgerBlue Then

                ElseIf ((Me.Controls.Find("rtbCard" & num & "G1", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & num & "G1", True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & num & "G2", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & num & "G2", True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & num & "G3", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & num & "G3", True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & num & "G4", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & num & "G4", True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & num & "G5", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & num & "G5", True)(0).BackColor = Color.DodgerBlue)) Then
                    cardrows = 1

                    If (SUrowarr.Count < 5) Then
                        For matchBNV = 1 To 5 Step 1
                            SUrowarr.Add(Me.Controls.Find("rtbCard" & num & "G" & matchBNV, True)(0))
                        Next
                    End If
                End If

                ' Column O, the last column. If none of the five columns passed the second tier,
                ' cardrows stays 0 and this card cannot hit.
                If Me.Controls.Find("rtbCard" & num & "O1", True)(0).BackColor = Color.DodgerBlue And
                                Me.Controls.Find("rtbCard" & num & "O2", True)(0).BackColor = Color.DodgerBlue And
                                Me.Controls.Find("rtbCard" & num & "O3", True)(0).BackColor = Color.DodgerBlue And
                                Me.Controls.Find("rtbCard" & num & "O4", True)(0).BackColor = Color.DodgerBlue And
                                Me.Controls.Find("rtbCard" & num & "O5", True)(0).BackColor = Color.DodgerBlue Then

                ElseIf ((Me.Controls.Find("rtbCard" & num & "O1", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & num & "O1", True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & num & "O2", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & num & "O2", True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & num & "O3", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & num & "O3", True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & num & "O4", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & num & "O4", True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & num & "O5", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & num & "O5", True)(0).BackColor = Color.DodgerBlue)) Then
                    cardrows = 1

                    If (SUrowarr.Count < 5) Then
                        For matchBNV = 1 To 5 Step 1
                            SUrowarr.Add(Me.Controls.Find("rtbCard" & num & "O" & matchBNV, True)(0))
                        Next
                    End If
                End If

                '------------------------------------------------------------------------------------------''

                ' -------------WESTERN JACKPOT FINDER STARTS HERE--------------- '

                matchWE = 0
                ' Fresh row list for this card; matchWE was zeroed just above.
                WErowarr = New ArrayList
                ' Row 1 test: B1, I1, N1, G1 and O1 are skipped if all DodgerBlue, and accepted if
                ' every one is Red or DodgerBlue.
                If (Me.Controls.Find("rtbCard" & num & "B1", True)(0).BackColor = Color.DodgerBlue And
                                Me.Controls.Find("rtbCard" & num & "I1", True)(0).BackColor = Color.DodgerBlue And
                                Me.Controls.Find("rtbCard" & num & "N1", True)(0).BackColor = Color.DodgerBlue And
                                Me.Controls.Find("rtbCard" & num & "G1", True)(0).BackColor = Color.DodgerBlue And
                                Me.Controls.Find("rtbCard" & num & "O1", True)(0).BackColor = Color.DodgerBlue) Then

                ElseIf ((Me.Controls.Find("rtbCard" & num & "B1", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & num & "B1", True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & num & "I1", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & num & "I1", True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & num & "N1", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & num & "N1", True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & num & "G1", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & num & "G1", True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & num & "O1", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & num & "O1", True)(0).BackColor = Color.DodgerBlue)) Then
                    ' Flags that some row qualifies; later qualifying rows only repeat this.
                    matchWE = 1
                    ' Keeps only the first qualifying row's cells, for the same reason as the
                    ' column guard.
                    If (WErowarr.Count < 5) Then
                        ' The test names the letters B, I, N, G and O explicitly, but the cells
                        ' collected come from the entries of bingoArr. The stored cells are the
                        ' tested row only while bingoArr holds exactly those five letters.
                        For Each letters As String In bingoArr
                            ' Builds the name from card number, letter and the fixed row digit
                            ' "1", for example "rtbCard3G1" for card 3.
                            WErowarr.Add(Me.Controls.Find("rtbCard" & num & letters & "1", True)(0))
                        Next
                    End If
                End If

                ' Row 2 gets the same two-tier test, with digit 2 in every name.
                If (Me.Controls.Find("rtbCard" & num & "B2", True)(0).BackColor = Color.DodgerBlue And
                                Me.Controls.Find("rtbCard" & num & "I2", True)(0).BackColor = Color.DodgerBlue And
                                Me.Controls.Find("rtbCard" & num & "N2", True)(0).BackColor = Color.DodgerBlue And
                                Me.Controls.Find("rtbCard" & num & "G2", True)(0).BackColor = Color.DodgerBlue And
                                Me.Controls.Find("rtbCard" & num & "O2", True)(0).BackColor = Color.DodgerBlue) Then

                ElseIf ((Me.Controls.Find("rtbCard" & num & "B2", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & num & "B2", True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & num & "I2", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & num & "I2", True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & num & "N2", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & num & "N2", True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & num & "G2", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & num & "G2", True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & num & "O2", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & num & "O2", True)(0).BackColor = Color.DodgerBlue)) Then
                    matchWE = 1
                    If (WErowarr.Count < 5) Then
                        For Each letters As String In bingoArr
                            ' Same collection step as row 1, with the row digit fixed at "2".
                            WErowarr.Add(Me.Controls.Find("rtbCard" & num & letters & "2", True)(0))
                        Next
                    End If
                End If

                ' Row 3 passes through N3, the centre cell.
                If Me.Controls.Find("rtbCard" & num & "B3", True)(0).BackColor = Color.DodgerBlue And
                                Me.Controls.Find("rtbCard" & num & "I3", True)(0).BackColor = Color.DodgerBlue And
                                Me.Controls.Find("rtbCard" & num & "N3", True)(0).BackColor = Color.DodgerBlue And
                                Me.Controls.Find("rtbCard" & num & "G3", True)(0).BackColor = Color.DodgerBlue And
                                Me.Controls.Find("rtbCard" & num & "O3", True)(0).BackColor = Color.DodgerBlue Then

                ElseIf ((Me.Controls.Find("rtbCard" & num & "B3", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & num & "B3", True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & num & "I3", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & num & "I3", True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & num & "N3", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & num & "N3", True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & num & "G3", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & num & "G3", True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & num & "O3", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & num & "O3", True)(0).BackColor = Color.DodgerBlue)) Then
                    matchWE = 1
                    If (WErowarr.Count < 5) Then
                        For Each letters As String In bingoArr
                            WErowarr.Add(Me.Controls.Find("rtbCard" & num & letters & "3", True)(0))
                        Next
                    End If
                End If

                ' Row 4 gets the same two-tier test.
                If Me.Controls.Find("rtbCard" & num & "B4", True)(0).BackColor = Color.DodgerBlue And
                                Me.Controls.Find("rtbCard" & num & "I4", True)(0).BackColor = Color.DodgerBlue And
                                Me.Controls.Find("rtbCard" & num & "N4", True)(0).BackColor = Color.DodgerBlue And
                                Me.Controls.Find("rtbCard" & num & "G4", True)(0).BackColor = Color.DodgerBlue And
                                Me.Controls.Find("rtbCard" & num & "O4", True)(0).BackColor = Color.DodgerBlue Then

                ElseIf ((Me.Controls.Find("rtbCard" & num & "B4", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & num & "B4", True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & num & "I4", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & num & "I4", True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & num & "N4", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & num & "N4", True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & num & "G4", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & num & "G4", True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & num & "O4", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & num & "O4", True)(0).BackColor = Color.DodgerBlue)) Then
                    matchWE = 1
                    If (WErowarr.Count < 5) Then
                        For Each letters As String In bingoArr
                            WErowarr.Add(Me.Controls.Find("rtbCard" & num & letters & "4", True)(0))
                        Next
                    End If
                End If

                ' Row 5, the last row. If no row passed, matchWE stays 0 and the card cannot hit.
                If Me.Controls.Find("rtbCard" & num & "B5", True)(0).BackColor = Color.DodgerBlue And
                                Me.Controls.Find("rtbCard" & num & "I5", True)(0).BackColor = Color.DodgerBlue And
                                Me.Controls.Find("rtbCard" & num & "N5", True)(0).BackColor = Color.DodgerBlue And
                                Me.Controls.Find("rtbCard" & num & "G5", True)(0).BackColor = Color.DodgerBlue And
                                Me.Controls.Find("rtbCard" & num & "O5", True)(0).BackColor = Color.DodgerBlue Then

                ElseIf ((Me.Controls.Find("rtbCard" & num & "B5", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & num & "B5", True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & num & "I5", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & num & "I5", True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & num & "N5", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & num & "N5", True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & num & "G5", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & num & "G5", True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & num & "O5", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & num & "O5", True)(0).BackColor = Color.DodgerBlue)) Then
                    matchWE = 1
                    If (WErowarr.Count < 5) Then
                        For Each letters As String In bingoArr
                            WErowarr.Add(Me.Controls.Find("rtbCard" & num & letters & "5", True)(0))
                        Next
                    End If
                End If

                '------------------------------------------------------------------------------------------''

                ' -------------BNV JACKPOT FINDER STARTS HERE----------------- '

                matchBNV = 0
                ' Fresh diagonal list. matchBNV was zeroed just above, which clears the 6 left by
                ' the column loops.
                BNVjackpot = New ArrayList

                ' Main diagonal: B1, I2, N3, G4, O5, with letter and digit rising together.
                If (Me.Controls.Find("rtbCard" & num & "B1", True)(0).BackColor = Color.DodgerBlue And
                                Me.Controls.Find("rtbCard" & num & "I2", True)(0).BackColor = Color.DodgerBlue And
                                Me.Controls.Find("rtbCard" & num & "N3", True)(0).BackColor = Color.DodgerBlue And
                                Me.Controls.Find("rtbCard" & num & "G4", True)(0).BackColor = Color.DodgerBlue And
                                Me.Controls.Find("rtbCard" & num & "O5", True)(0).BackColor = Color.DodgerBlue) Then

                ElseIf ((Me.Controls.Find("rtbCard" & num & "B1", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & num & "B1", True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & num & "I2", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & num & "I2", True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & num & "N3", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & num & "N3", True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & num & "G4", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & num & "G4", True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & num & "O5", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & num & "O5", True)(0).BackColor = Color.DodgerBlue)) Then
                    ' Diagonal flag, shared by both diagonals.
                    matchBNV = 1
                    ' The digit starts at 1 and rises by one per bingoArr entry. With entries in
                    ' B, I, N, G, O order this names B1, I2, N3, G4, O5. The Integer is turned
                    ' into its digits by the & concatenation.
                    Dim counting = 1

                    ' If the main diagonal already filled the list, a qualifying anti-diagonal
                    ' below sets the flag but adds nothing.
                    If (BNVjackpot.Count < 5) Then
                        For Each letters As String In bingoArr
                            BNVjackpot.Add(Me.Controls.Find("rtbCard" & num & letters & counting, True)(0))
                            ' Moves the row digit in step with the letter so each name lands on
                            ' the diagonal.
                            counting = counting + 1
                        Next
                    End If
                End If

                ' Anti-diagonal: B5, I4, N3, G2, O1. It shares only N3 with the main diagonal.
                If Me.Controls.Find("rtbCard" & num & "B5", True)(0).BackColor = Color.DodgerBlue And
                                Me.Controls.Find("rtbCard" & num & "I4", True)(0).BackColor = Color.DodgerBlue And
                                Me.Controls.Find("rtbCard" & num & "N3", True)(0).BackColor = Color.DodgerBlue And
                                Me.Controls.Find("rtbCard" & num & "G2", True)(0).BackColor = Color.DodgerBlue And
                                Me.Controls.Find("rtbCard" & num & "O1", True)(0).BackColor = Color.DodgerBlue Then

                ElseIf ((Me.Controls.Find("rtbCard" & num & "B5", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & num & "B5", True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & num & "I4", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & num & "I4", True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & num & "N3", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & num & "N3", True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & num & "G2", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & num & "G2", True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & num & "O1", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & num & "O1", True)(0).BackColor = Color.DodgerBlue)) Then
                    matchBNV = 1
                    ' Counts down from 5 so the names run B5, I4, N3, G2, O1 when bingoArr is in
                    ' B, I, N, G, O order.
                    Dim counting = 5

                    If (BNVjackpot.Count < 5) Then
                        For Each letters As String In bingoArr
                            BNVjackpot.Add(Me.Controls.Find("rtbCard" & num & letters & counting, True)(0))
                            ' Decrements after each add; after five entries it reaches 0, which is
                            ' never used.
                            counting = counting - 1
                        Next
                    End If
                End If


                '-------------------BNV JACKPOT ENDS HERE-----------------------''
                ' ----------------TRANSFORMATION OF JACKPOT SLOTS------------- ''
                If matchWE = 1 And cardrows = 1 And matchBNV = 1 Then

                    ' This step runs only when the card has a qualifying column, row and diagonal
                    ' at once. Example: column B, row 1 and the main diagonal all qualify. Each
                    ' list then holds five cells, 15 entries in total, and B1 appears in all
                    ' three; painting a shared cell again just sets the same colour.
                    For Each wejackpot As RichTextBox In WErowarr
                        ' After this, each of the three lines is all DodgerBlue, so on a later
                        ' call it matches the first tier and no longer qualifies.
                        wejackpot.BackColor = Color.DodgerBlue
                        ' A collected N3 cell also gets a DodgerBlue ForeColor, so its text is
                        ' drawn in its background colour. N3 appears here only if the collected
                        ' row is row 3.
                        If wejackpot.Name.Contains("N3") Then
                            wejackpot.ForeColor = Color.DodgerBlue
                        End If
                    Next

                    ' Same painting for the diagonal cells; both diagonals pass through N3, so
                    ' this list always contains it.
                    For Each bnvslot As RichTextBox In BNVjackpot
                        bnvslot.BackColor = Color.DodgerBlue
                        If bnvslot.Name.Contains("N3") Then
                            bnvslot.ForeColor = Color.DodgerBlue
                        End If
                    Next

                    ' Same painting for the column cells; only column N contains N3.
                    For Each southupjackpot As RichTextBox In SUrowarr
                        southupjackpot.BackColor = Color.DodgerBlue
                        If southupjackpot.Name.Contains("N3") Then
                            southupjackpot.ForeColor = Color.DodgerBlue
                        End If
                    Next

                    ' Set once a card hits. This method never sets it back to False, so later
                    ' cards in the same pass leave it True.
                    flagJackpot = True
                End If
            End If
        Next


    End Sub


End Class
