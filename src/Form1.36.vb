' Checks each registered bingo card on the form for a jackpot of four (or more) completed lines,
' then recolours the cells of the winning lines and sets flagJackpot. Cells are RichTextBox
' controls found by name, built from rtbCard, the card number, a letter and a digit, and a cell's
' state is read only from its BackColor. A line counts when all five cells are Red or DodgerBlue
' but not all DodgerBlue. Letter lines, number lines and the two diagonals each get their own
' counter and ArrayList of cells, and a chain of separate If blocks compares the three counts with
' fixed jackpot patterns. The controls, the bingoArr sequence and the flagJackpot field are shared
' with the rest of the class, and this method only ever sets the flag to True.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Each card is judged on its own, and a match on one card does not stop the scan, so several
    ''' cards can be recoloured in one call. Every lookup uses Controls.Find with searchAllChildren
    ''' True and takes element 0. If a control name is missing, Find returns an empty array and
    ''' indexing it raises IndexOutOfRangeException, so the cell is not silently skipped.
    ''' </summary>
    Private Sub FourEasyLinesJackpot()
        ' arrCount tallies letter lines, arrCount0 tallies number lines and arrCount1 tallies
        ' diagonals. x serves both as the digit in the letter-line loops and as the running digit
        ' along a diagonal.
        Dim i, x, arrCount, arrCount0, arrCount1 As Integer
        ' Card numbers 1 to 10 are fixed. Card 3, letter B, digit 1 gives the name rtbCard3B1, and
        ' card 10 gives rtbCard10B1.
        For i = 1 To 10
            ' Cards whose label text is not exactly this string are skipped entirely, so their
            ' cells are never read or recoloured.
            If (Controls.Find("lblRegisterCard" & i, True)(0)).Text = "Card Registered" Then
                ' The counters are declared outside the loop, so they must be reset here. Without
                ' the reset, one card's lines would add to the next card's total.
                arrCount = 0
                ' Holds the cells of every counted letter line, five entries per line. A fresh
                ' list per card keeps other cards' cells out of the recolouring.
                Dim arrList As New ArrayList

                ' The empty Then branch is what excludes a line that is already entirely
                ' DodgerBlue: it is neither counted nor collected. Only the ElseIf adds to the
                ' tally, and it needs every cell Red or DodgerBlue, so at least one cell is Red.
                ' Example: B1 to B4 DodgerBlue and B5 Red gives arrCount 1. All five DodgerBlue
                ' gives 0, and any cell of another colour also gives 0. VB's And and Or do not
                ' short-circuit, so every lookup in a condition runs.
                If (Controls.Find("rtbCard" & i & "B1", True)(0)).BackColor = Color.DodgerBlue And (Controls.Find("rtbCard" & i & "B2", True)(0)).BackColor = Color.DodgerBlue And (Controls.Find("rtbCard" & i & "B3", True)(0)).BackColor = Color.DodgerBlue And (Controls.Find("rtbCard" & i & "B4", True)(0)).BackColor = Color.DodgerBlue And (Controls.Find("rtbCard" & i & "B5", True)(0)).BackColor = Color.DodgerBlue Then 'Checks for a full up the 'B' row
                ElseIf ((Controls.Find("rtbCard" & i & "B1", True)(0)).BackColor = Color.Red Or (Controls.Find("rtbCard" & i & "B1", True)(0)).BackColor = Color.DodgerBlue) And ((Controls.Find("rtbCard" & i & "B2", True)(0)).BackColor = Color.Red Or (Controls.Find("rtbCard" & i & "B2", True)(0)).BackColor = Color.DodgerBlue) And ((Controls.Find("rtbCard" & i & "B3", True)(0)).BackColor = Color.Red Or (Controls.Find("rtbCard" & i & "B3", True)(0)).BackColor = Color.DodgerBlue) And ((Controls.Find("rtbCard" & i & "B4", True)(0)).BackColor = Color.Red Or (Controls.Find("rtbCard" & i & "B4", True)(0)).BackColor = Color.DodgerBlue) And ((Controls.Find("rtbCard" & i & "B5", True)(0)).BackColor = Color.Red Or (Controls.Find("rtbCard" & i & "B5", True)(0)).BackColor = Color.DodgerBlue) Then 'Checks for a full up the 'B' row where there may be segments not previously called
                    ' Adds at most one per letter, so after the O check arrCount lies between 0
                    ' and 5.
                    arrCount = arrCount + 1
                    For x = 1 To 5
                        ' The loop rebuilds the same names B1 to B5, so the list holds exactly the
                        ' controls the condition tested.
                        arrList.Add(Controls.Find("rtbCard" & i & "B" & x, True)(0))
                    Next x
                End If
                ' Same rule as the B line, applied to letter I. It feeds the same counter and
                ' list.
                If (Controls.Find("rtbCard" & i & "I1", True)(0)).BackColor = Color.DodgerBlue And (Controls.Find("rtbCard" & i & "I2", True)(0)).BackColor = Color.DodgerBlue And (Controls.Find("rtbCard" & i & "I3", True)(0)).BackColor = Color.DodgerBlue And (Controls.Find("rtbCard" & i & "I4", True)(0)).BackColor = Color.DodgerBlue And (Controls.Find("rtbCard" & i & "I5", True)(0)).BackColor = Color.DodgerBlue Then 'Checks for a full up the 'I' row
                ElseIf ((Controls.Find("rtbCard" & i & "I1", True)(0)).BackColor = Color.Red Or (Controls.Find("rtbCard" & i & "I1", True)(0)).BackColor = Color.DodgerBlue) And ((Controls.Find("rtbCard" & i & "I2", True)(0)).BackColor = Color.Red Or (Controls.Find("rtbCard" & i & "I2", True)(0)).BackColor = Color.DodgerBlue) And ((Controls.Find("rtbCard" & i & "I3", True)(0)).BackColor = Color.Red Or (Controls.Find("rtbCard" & i & "I3", True)(0)).BackColor = Color.DodgerBlue) And ((Controls.Find("rtbCard" & i & "I4", True)(0)).BackColor = Color.Red Or (Controls.Find("rtbCard" & i & "I4", True)(0)).BackColor = Color.DodgerBlue) And ((Controls.Find("rtbCard" & i & "I5", True)(0)).BackColor = Color.Red Or (Controls.Find("rtbCard" & i & "I5", True)(0)).BackColor = Color.DodgerBlue) Then 'Checks for a full up the 'I' row where there may be segments not previously called
                    arrCount = arrCount + 1
                    For x = 1 To 5
                        arrList.Add(Controls.Find("rtbCard" & i & "I" & x, True)(0))
                    Next x
                End If
                If (Controls.Find("rtbCard" & i & "N1", True)(0)).BackColor = Color.DodgerBlue And (Controls.Find("rtbCard" & i & "N2", True)(0)).BackColor = Color.DodgerBlue And (Controls.Find("rtbCard" & i & "N3", True)(0)).BackColor = Color.DodgerBlue And (Controls.Find("rtbCard" & i & "N4", True)(0)).BackColor = Color.DodgerBlue And (Controls.Find("rtbCard" & i & "N5", True)(0)).BackColor = Color.DodgerBlue Then 'Checks for a full up the 'N' row
                ElseIf ((Controls.Find("rtbCard" & i & "N1", True)(0)).BackColor = Color.Red Or (Controls.Find("rtbCard" & i & "N1", True)(0)).BackColor = Color.DodgerBlue) And ((Controls.Find("rtbCard" & i & "N2", True)(0)).BackColor = Color.Red Or (Controls.Find("rtbCard" & i & "N2", True)(0)).BackColor = Color.DodgerBlue) And ((Controls.Find("rtbCard" & i & "N3", True)(0)).BackColor = Color.Red Or (Controls.Find("rtbCard" & i & "N3", True)(0)).BackColor = Color.DodgerBlue) And ((Controls.Find("rtbCard" & i & "N4", True)(0)).BackColor = Color.Red Or (Controls.Find("rtbCard" & i & "N4", True)(0)).BackColor = Color.DodgerBlue) And ((Controls.Find("rtbCard" & i & "N5", True)(0)).BackColor = Color.Red Or (Controls.Find("rtbCard" & i & "N5", True)(0)).BackColor = Color.DodgerBlue) Then 'Checks for a full up the 'N' row where there may be segments not previously called
                    arrCount = arrCount + 1
                    For x = 1 To 5
                        arrList.Add(Controls.Find("rtbCard" & i & "N" & x, True)(0))
                    Next x
                End If
                ' Same rule for letter G.
                If (Controls.Find("rtbCard" & i & "G1", True)(0)).BackColor = Color.DodgerBlue And (Controls.Find("rtbCard" & i & "G2", True)(0)).BackColor = Color.DodgerBlue And (Controls.Find("rtbCard" & i & "G3", True)(0)).BackColor = Color.DodgerBlue And (Controls.Find("rtbCard" & i & "G4", True)(0)).BackColor = Color.DodgerBlue And (Controls.Find("rtbCard" & i & "G5", True)(0)).BackColor = Color.DodgerBlue Then 'Checks for a full up the 'G' row
                ElseIf ((Controls.Find("rtbCard" & i & "G1", True)(0)).BackColor = Color.Red Or (Controls.Find("rtbCard" & i & "G1", True)(0)).BackColor = Color.DodgerBlue) And ((Controls.Find("rtbCard" & i & "G2", True)(0)).BackColor = Color.Red Or (Controls.Find("rtbCard" & i & "G2", True)(0)).BackColor = Color.DodgerBlue) And ((Controls.Find("rtbCard" & i & "G3", True)(0)).BackColor = Color.Red Or (Controls.Find("rtbCard" & i & "G3", True)(0)).BackColor = Color.DodgerBlue) And ((Controls.Find("rtbCard" & i & "G4", True)(0)).BackColor = Color.Red Or (Controls.Find("rtbCard" & i & "G4", True)(0)).BackColor = Color.DodgerBlue) And ((Controls.Find("rtbCard" & i & "G5", True)(0)).BackColor = Color.Red Or (Controls.Find("rtbCard" & i & "G5", True)(0)).BackColor = Color.DodgerBlue) Then 'Checks for a full up the 'G' row where there may be segments not previously called
                    arrCount = arrCount + 1
                    For x = 1 To 5
                        arrList.Add(Controls.Find("rtbCard" & i & "G" & x, True)(0))
                    Next x
                End If
                ' O is the last letter line. After it arrCount is final for this card and is read
                ' only by the pattern checks further down.
                If (Controls.Find("rtbCard" & i & "O1", True)(0)).BackColor = Color.DodgerBlue And (Controls.Find("rtbCard" & i & "O2", True)(0)).BackColor = Color.DodgerBlue And (Controls.Find("rtbCard" & i & "O3", True)(0)).BackColor = Color.DodgerBlue And (Controls.Find("rtbCard" & i & "O4", True)(0)).BackColor = Color.DodgerBlue And (Controls.Find("rtbCard" & i & "O5", True)(0)).BackColor = Color.DodgerBlue Then 'Checks for a full up the 'O' row
                ElseIf ((Controls.Find("rtbCard" & i & "O1", True)(0)).BackColor = Color.Red Or (Controls.Find("rtbCard" & i & "O1", True)(0)).BackColor = Color.DodgerBlue) And ((Controls.Find("rtbCard" & i & "O2", True)(0)).BackColor = Color.Red Or (Controls.Find("rtbCard" & i & "O2", True)(0)).BackColor = Color.DodgerBlue) And ((Controls.Find("rtbCard" & i & "O3", True)(0)).BackColor = Color.Red Or (Controls.Find("rtbCard" & i & "O3", True)(0)).BackColor = Color.DodgerBlue) And ((Controls.Find("rtbCard" & i & "O4", True)(0)).BackColor = Color.Red Or (Controls.Find("rtbCard" & i & "O4", True)(0)).BackColor = Color.DodgerBlue) And ((Controls.Find("rtbCard" & i & "O5", True)(0)).BackColor = Color.Red Or (Controls.Find("rtbCard" & i & "O5", True)(0)).BackColor = Color.DodgerBlue) Then 'Checks for a full up the 'O' row where there may be segments not previously called
                    arrCount = arrCount + 1
                    For x = 1 To 5
                        arrList.Add(Controls.Find("rtbCard" & i & "O" & x, True)(0))
                    Next x
                End If

                ' Number lines follow the same rule as letter lines: not all DodgerBlue, and
                ' nothing outside Red and DodgerBlue. They get a separate counter so the patterns
                ' can tell the two directions apart.
                arrCount0 = 0
                ' A cell where a counted letter line crosses a counted number line is stored in
                ' both arrList and arrList0. Recolouring it twice just repeats the same colours.
                Dim arrList0 As New ArrayList

                ' Colour tests use the equality of System.Drawing.Color, which also compares
                ' whether a colour is a named colour. Cells must therefore have been set to the
                ' named Color.Red or Color.DodgerBlue; an equal colour built from ARGB values does
                ' not match.
                If (Controls.Find("rtbCard" & i & "B1", True)(0)).BackColor = Color.DodgerBlue And (Controls.Find("rtbCard" & i & "I1", True)(0)).BackColor = Color.DodgerBlue And (Controls.Find("rtbCard" & i & "N1", True)(0)).BackColor = Color.DodgerBlue And (Controls.Find("rtbCard" & i & "G1", True)(0)).BackColor = Color.DodgerBlue And (Controls.Find("rtbCard" & i & "O1", True)(0)).BackColor = Color.DodgerBlue Then 'Checks for a full down the 1 column
                ElseIf ((Controls.Find("rtbCard" & i & "B1", True)(0)).BackColor = Color.Red Or (Controls.Find("rtbCard" & i & "B1", True)(0)).BackColor = Color.DodgerBlue) And ((Controls.Find("rtbCard" & i & "I1", True)(0)).BackColor = Color.Red Or (Controls.Find("rtbCard" & i & "I1", True)(0)).BackColor = Color.DodgerBlue) And ((Controls.Find("rtbCard" & i & "N1", True)(0)).BackColor = Color.Red Or (Controls.Find("rtbCard" & i & "N1", True)(0)).BackColor = Color.DodgerBlue) And ((Controls.Find("rtbCard" & i & "G1", True)(0)).BackColor = Color.Red Or (Controls.Find("rtbCard" & i & "G1", True)(0)).BackColor = Color.DodgerBlue) And ((Controls.Find("rtbCard" & i & "O1", True)(0)).BackColor = Color.Red Or (Controls.Find("rtbCard" & i & "O1", True)(0)).BackColor = Color.DodgerBlue) Then 'Checks for a full down the '1' column where there may be segments not previously called
                    ' One per qualifying digit, so arrCount0 ends between 0 and 5.
                    arrCount0 = arrCount0 + 1
                    ' The condition names B, I, N, G and O explicitly, but the cells are collected
                    ' by looping over bingoArr with digit 1. The list therefore holds whatever
                    ' cells bingoArr's entries name, and it agrees with the tested cells only when
                    ' bingoArr holds those five letters.
                    For Each letter As String In bingoArr
                        arrList0.Add(Controls.Find("rtbCard" & i & letter & "1", True)(0))
                    Next letter
                End If
                ' Digit 2 down the letters. The blocks for digits 3, 4 and 5 repeat this pattern
                ' unchanged except for the digit.
                If (Controls.Find("rtbCard" & i & "B2", True)(0)).BackColor = Color.DodgerBlue And (Controls.Find("rtbCard" & i & "I2", True)(0)).BackColor = Color.DodgerBlue And (Controls.Find("rtbCard" & i & "N2", True)(0)).BackColor = Color.DodgerBlue And (Controls.Find("rtbCard" & i & "G2", True)(0)).BackColor = Color.DodgerBlue And (Controls.Find("rtbCard" & i & "O2", True)(0)).BackColor = Color.DodgerBlue Then 'Checks for a full down the 2 column
                ElseIf ((Controls.Find("rtbCard" & i & "B2", True)(0)).BackColor = Color.Red Or (Controls.Find("rtbCard" & i & "B2", True)(0)).BackColor = Color.DodgerBlue) And ((Controls.Find("rtbCard" & i & "I2", True)(0)).BackColor = Color.Red Or (Controls.Find("rtbCard" & i & "I2", True)(0)).BackColor = Color.DodgerBlue) And ((Controls.Find("rtbCard" & i & "N2", True)(0)).BackColor = Color.Red Or (Controls.Find("rtbCard" & i & "N2", True)(0)).BackColor = Color.DodgerBlue) And ((Controls.Find("rtbCard" & i & "G2", True)(0)).BackColor = Color.Red Or (Controls.Find("rtbCard" & i & "G2", True)(0)).BackColor = Color.DodgerBlue) And ((Controls.Find("rtbCard" & i & "O2", True)(0)).BackColor = Color.Red Or (Controls.Find("rtbCard" & i & "O2", True)(0)).BackColor = Color.DodgerBlue) Then 'Checks for a full down the '2' column where there may be segments not previously called
                    arrCount0 = arrCount0 + 1
                    For Each letter As String In bingoArr
                        arrList0.Add(Controls.Find("rtbCard" & i & letter & "2", True)(0))
                    Next letter
                End If
                If (Controls.Find("rtbCard" & i & "B3", True)(0)).BackColor = Color.DodgerBlue And (Controls.Find("rtbCard" & i & "I3", True)(0)).BackColor = Color.DodgerBlue And (Controls.Find("rtbCard" & i & "N3", True)(0)).BackColor = Color.DodgerBlue And (Controls.Find("rtbCard" & i & "G3", True)(0)).BackColor = Color.DodgerBlue And (Controls.Find("rtbCard" & i & "O3", True)(0)).BackColor = Color.DodgerBlue Then 'Checks for a full down the 3 column
                ElseIf ((Controls.Find("rtbCard" & i & "B3", True)(0)).BackColor = Color.Red Or (Controls.Find("rtbCard" & i & "B3", True)(0)).BackColor = Color.DodgerBlue) And ((Controls.Find("rtbCard" & i & "I3", True)(0)).BackColor = Color.Red Or (Controls.Find("rtbCard" & i & "I3", True)(0)).BackColor = Color.DodgerBlue) And ((Controls.Find("rtbCard" & i & "N3", True)(0)).BackColor = Color.Red Or (Controls.Find("rtbCard" & i & "N3", True)(0)).BackColor = Color.DodgerBlue) And ((Controls.Find("rtbCard" & i & "G3", True)(0)).BackColor = Color.Red Or (Controls.Find("rtbCard" & i & "G3", True)(0)).BackColor = Color.DodgerBlue) And ((Controls.Find("rtbCard" & i & "O3", True)(0)).BackColor = Color.Red Or (Controls.Find("rtbCard" & i & "O3", True)(0)).BackColor = Color.DodgerBlue) Then 'Checks for a full down the '3' column where there may be segments not previously called
                    arrCount0 = arrCount0 + 1
                    For Each letter As String In bingoArr
                        arrList0.Add(Controls.Find("rtbCard" & i & letter & "3", True)(0))
                    Next letter
                End If
                If (Controls.Find("rtbCard" & i & "B4", True)(0)).BackColor = Color.DodgerBlue And (Controls.Find("rtbCard" & i & "I4", True)(0)).BackColor = Color.DodgerBlue And (Controls.Find("rtbCard" & i & "N4", True)(0)).BackColor = Color.DodgerBlue And (Controls.Find("rtbCard" & i & "G4", True)(0)).BackColor = Color.DodgerBlue And (Controls.Find("rtbCard" & i & "O4", True)(0)).BackColor = Color.DodgerBlue Then 'Checks for a full down the '4 column
                ElseIf ((Controls.Find("rtbCard" & i & "B4", True)(0)).BackColor = Color.Red Or (Controls.Find("rtbCard" & i & "B4", True)(0)).BackColor = Color.DodgerBlue) And ((Controls.Find("rtbCard" & i & "I4", True)(0)).BackColor = Color.Red Or (Controls.Find("rtbCard" & i & "I4", True)(0)).BackColor = Color.DodgerBlue) And ((Controls.Find("rtbCard" & i & "N4", True)(0)).BackColor = Color.Red Or (Controls.Find("rtbCard" & i & "N4", True)(0)).BackColor = Color.DodgerBlue) And ((Controls.Find("rtbCard" & i & "G4", True)(0)).BackColor = Color.Red Or (Controls.Find("rtbCard" & i & "G4", True)(0)).BackColor = Color.DodgerBlue) And ((Controls.Find("rtbCard" & i & "O4", True)(0)).BackColor = Color.Red Or (Controls.Find("rtbCard" & i & "O4", True)(0)).BackColor = Color.DodgerBlue) Then 'Checks for a full down the '4' column where there may be segments not previously called
                    arrCount0 = arrCount0 + 1
                    For Each letter As String In bingoArr
                        arrList0.Add(Controls.Find("rtbCard" & i & letter & "4", True)(0))
                    Next letter
                End If
                If (Controls.Find("rtbCard" & i & "B5", True)(0)).BackColor = Color.DodgerBlue And (Controls.Find("rtbCard" & i & "I5", True)(0)).BackColor = Color.DodgerBlue And (Controls.Find("rtbCard" & i & "N5", True)(0)).BackColor = Color.DodgerBlue And (Controls.Find("rtbCard" & i & "G5", True)(0)).BackColor = Color.DodgerBlue And (Controls.Find("rtbCard" & i & "O5", True)(0)).BackColor = Color.DodgerBlue Then 'Checks for a full down the '5 column
                ElseIf ((Controls.Find("rtbCard" & i & "B5", True)(0)).BackColor = Color.Red Or (Controls.Find("rtbCard" & i & "B5", True)(0)).BackColor = Color.DodgerBlue) And ((Controls.Find("rtbCard" & i & "I5", True)(0)).BackColor = Color.Red Or (Controls.Find("rtbCard" & i & "I5", True)(0)).BackColor = Color.DodgerBlue) And ((Controls.Find("rtbCard" & i & "N5", True)(0)).BackColor = Color.Red Or (Controls.Find("rtbCard" & i & "N5", True)(0)).BackColor = Color.DodgerBlue) And ((Controls.Find("rtbCard" & i & "G5", True)(0)).BackColor = Color.Red Or (Controls.Find("rtbCard" & i & "G5", True)(0)).BackColor = Color.DodgerBlue) And ((Controls.Find("rtbCard" & i & "O5", True)(0)).BackColor = Color.Red Or (Controls.Find("rtbCard" & i & "O5", True)(0)).BackColor = Color.DodgerBlue) Then 'Checks for a full down the '5' column where there may be segments not previously called
                    arrCount0 = arrCount0 + 1
                    For Each letter As String In bingoArr
                        arrList0.Add(Controls.Find("rtbCard" & i & letter & "5", True)(0))
                    Next letter
                End If
                ' The diagonals get a third counter and list. Only two diagonals are checked, so
                ' arrCount1 ranges from 0 to 2.
                arrCount1 = 0
                Dim arrList1 As New ArrayList
                ' Tests B1, I2, N3, G4 and O5, where the digit rises by one as the letter
                ' advances.
                If (Controls.Find("rtbCard" & i & "B1", True)(0)).BackColor = Color.DodgerBlue And (Controls.Find("rtbCard" & i & "I2", True)(0)).BackColor = Color.DodgerBlue And (Controls.Find("rtbCard" & i & "N3", True)(0)).BackColor = Color.DodgerBlue And (Controls.Find("rtbCard" & i & "G4", True)(0)).BackColor = Color.DodgerBlue And (Controls.Find("rtbCard" & i & "O5", True)(0)).BackColor = Color.DodgerBlue Then 'Checks for a full DOWN diagonal from '1/B/(BINGO)' to '5/O/(BINGO)'
                ElseIf ((Controls.Find("rtbCard" & i & "B1", True)(0)).BackColor = Color.Red Or (Controls.Find("rtbCard" & i & "B1", True)(0)).BackColor = Color.DodgerBlue) And ((Controls.Find("rtbCard" & i & "I2", True)(0)).BackColor = Color.Red Or (Controls.Find("rtbCard" & i & "I2", True)(0)).BackColor = Color.DodgerBlue) And ((Controls.Find("rtbCard" & i & "N3", True)(0)).BackColor = Color.Red Or (Controls.Find("rtbCard" & i & "N3", True)(0)).BackColor = Color.DodgerBlue) And ((Controls.Find("rtbCard" & i & "G4", True)(0)).BackColor = Color.Red Or (Controls.Find("rtbCard" & i & "G4", True)(0)).BackColor = Color.DodgerBlue) And ((Controls.Find("rtbCard" & i & "O5", True)(0)).BackColor = Color.Red Or (Controls.Find("rtbCard" & i & "O5", True)(0)).BackColor = Color.DodgerBlue) Then 'Checks for a full DOWN diagonal, from Row1/B/(BINGO) to Row5/O/(BINGO) where there may be segments not previously called
                    ' The cells are collected by walking bingoArr rather than by the five names in
                    ' the condition, as in the number-line blocks.
                    arrCount1 = arrCount1 + 1
                    ' x starts at 1 and rises once per bingoArr entry, so the first entry is
                    ' paired with 1 and the fifth with 5. With B, I, N, G, O in that order this
                    ' rebuilds B1, I2, N3, G4, O5.
                    x = 1
                    For Each letter As String In bingoArr
                        arrList1.Add(Controls.Find("rtbCard" & i & letter & x, True)(0))
                        x = x + 1
                    Next letter
                End If
                ' Tests the opposite diagonal, B5, I4, N3, G2 and O1. It shares only N3 with the
                ' first diagonal.
                If (Controls.Find("rtbCard" & i & "B5", True)(0)).BackColor = Color.DodgerBlue And (Controls.Find("rtbCard" & i & "I4", True)(0)).BackColor = Color.DodgerBlue And (Controls.Find("rtbCard" & i & "N3", True)(0)).BackColor = Color.DodgerBlue And (Controls.Find("rtbCard" & i & "G2", True)(0)).BackColor = Color.DodgerBlue And (Controls.Find("rtbCard" & i & "O1", True)(0)).BackColor = Color.DodgerBlue Then 'Checks for a full UP digonal from '5/B/(BINGO)' to '1/O/(BINGO)'
                ElseIf ((Controls.Find("rtbCard" & i & "B5", True)(0)).BackColor = Color.Red Or (Controls.Find("rtbCard" & i & "B5", True)(0)).BackColor = Color.DodgerBlue) And ((Controls.Find("rtbCard" & i & "I4", True)(0)).BackColor = Color.Red Or (Controls.Find("rtbCard" & i & "I4", True)(0)).BackColor = Color.DodgerBlue) And ((Controls.Find("rtbCard" & i & "N3", True)(0)).BackColor = Color.Red Or (Controls.Find("rtbCard" & i & "N3", True)(0)).BackColor = Color.DodgerBlue) And ((Controls.Find("rtbCard" & i & "G2", True)(0)).BackColor = Color.Red Or (Controls.Find("rtbCard" & i & "G2", True)(0)).BackColor = Color.DodgerBlue) And ((Controls.Find("rtbCard" & i & "O1", True)(0)).BackColor = Color.Red Or (Controls.Find("rtbCard" & i & "O1", True)(0)).BackColor = Color.DodgerBlue) Then 'Checks for a full UP digonal, from Row5/B/(BINGO) to Row1/O/(BINGO) where there may be segments not previously called
                    ' If both diagonals qualify, arrList1 holds ten entries, and N3 appears twice.
                    arrCount1 = arrCount1 + 1
                    ' Counting down from 5 mirrors the first diagonal: the first bingoArr entry
                    ' gets 5 and the fifth gets 1.
                    x = 5
                    For Each letter As String In bingoArr
                        arrList1.Add(Controls.Find("rtbCard" & i & letter & x, True)(0))
                        x = x - 1
                    Next letter
                End If
                If arrCount = 3 And (arrCount0 = 1 Or arrCount1 = 1) Then
                    ' All three lists are recoloured. An empty list, such as arrList1 when no
                    ' diagonal counted, just makes its loop do nothing.
                    For Each rtb As RichTextBox In arrList0
                        rtb.BackColor = Color.DodgerBlue
                        ' Contains("N3") matches only the N3 cell, because no other part of these
                        ' names has an upper-case N followed by 3. Setting its ForeColor to its
                        ' new BackColor draws any text it holds in the same colour as its
                        ' background.
                        If rtb.Name.Contains("N3") Then
                            rtb.ForeColor = Color.DodgerBlue
                        End If
                    Next rtb
                    ' The diagonal cells come next and the letter cells last. The order does not
                    ' change the result, since every cell gets the same colours.
                    For Each rtb As RichTextBox In arrList1
                        rtb.BackColor = Color.DodgerBlue
                        If rtb.Name.Contains("N3") Then
                            rtb.ForeColor = Color.DodgerBlue
                        End If
                    Next rtb
                    For Each rtb As RichTextBox In arrList
                        rtb.BackColor = Color.DodgerBlue
                        If rtb.Name.Contains("N3") Then
                            rtb.ForeColor = Color.DodgerBlue
                        End If
                    Next rtb
                    ' Only ever set to True here. Nothing in this method clears it, so once any
                    ' card matches it stays True for the rest of the call.
                    flagJackpot = True
                End If
                If arrCount = 2 And arrCount0 = 2 Then
                    For Each rtb As RichTextBox In arrList0
                        rtb.BackColor = Color.DodgerBlue
                        If rtb.Name.Contains("N3") Then
                            rtb.ForeColor = Color.DodgerBlue
                        End If
                    Next rtb
                    For Each rtb As RichTextBox In arrList
                        rtb.BackColor = Color.DodgerBlue
                        If rtb.Name.Contains("N3") Then
                            rtb.ForeColor = Color.DodgerBlue
                        End If
                    Next rtb
                    flagJackpot = True
                End If
                ' Three number lines plus one letter line or one diagonal; the number lines, any
                ' letter lines and any diagonals are recoloured.
                If arrCount0 = 3 And (arrCount = 1 Or arrCount1 = 1) Then
                    ' If arrCount0 is 3 and arrCount1 is 1 while arrCount is 0, arrList is empty
                    ' and this loop does nothing.
                    For Each rtb As RichTextBox In arrList
                        rtb.BackColor = Color.DodgerBlue
                        If rtb.Name.Contains("N3") Then
                            rtb.ForeColor = Color.DodgerBlue
                        End If
                    Next rtb
                    For Each rtb As RichTextBox In arrList0
                        rtb.BackColor = Color.DodgerBlue
                        If rtb.Name.Contains("N3") Then
                            rtb.ForeColor = Color.DodgerBlue
                        End If
                    Next rtb
                    For Each rtb As RichTextBox In arrList1
                        rtb.BackColor = Color.DodgerBlue
                        If rtb.Name.Contains("N3") Then
                            rtb.ForeColor = Color.DodgerBlue
                        End If
                    Next rtb
                    ' Reaching this point also means any diagonal counted alongside three number
                    ' lines has been coloured by the loop above.
                    flagJackpot = True
                End If
                ' Four number lines match whatever the other counts are. arrList is recoloured
                ' here but arrList1 is not, so a diagonal counted with them is coloured only if
                ' another block matches.
                If arrCount0 = 4 Then
                    For Each rtb As RichTextBox In arrList0
                        rtb.BackColor = Color.DodgerBlue
                        If rtb.Name.Contains("N3") Then
                            rtb.ForeColor = Color.DodgerBlue
                        End If
                    Next rtb
                    For Each rtb As RichTextBox In arrList
                        rtb.BackColor = Color.DodgerBlue
                        If rtb.Name.Contains("N3") Then
                            rtb.ForeColor = Color.DodgerBlue
                        End If
                    Next rtb
                    flagJackpot = True
                End If
                ' Mirror of the four-number-line case: four letter lines are enough. arrList and
                ' arrList1 are recoloured here but arrList0 is not, even when number lines also
                ' counted.
                If arrCount = 4 Then
                    For Each rtb As RichTextBox In arrList
                        rtb.BackColor = Color.DodgerBlue
                        If rtb.Name.Contains("N3") Then
                            rtb.ForeColor = Color.DodgerBlue
                        End If
                    Next rtb
                    For Each rtb As RichTextBox In arrList1
                        rtb.BackColor = Color.DodgerBlue
                        If rtb.Name.Contains("N3") Then
                            rtb.ForeColor = Color.DodgerBlue
                        End If
                    Next rtb
                    flagJackpot = True
                End If
                ' Exactly one letter line, one number line and both diagonals. A second letter
                ' line or number line stops this block from matching, though the two-plus-two
                ' diagonal blocks below then match instead.
                If arrCount = 1 And arrCount0 = 1 And arrCount1 = 2 Then
                    For Each rtb As RichTextBox In arrList0
                        rtb.BackColor = Color.DodgerBlue
                        If rtb.Name.Contains("N3") Then
                            rtb.ForeColor = Color.DodgerBlue
                        End If
                    Next rtb
                    For Each rtb As RichTextBox In arrList1
                        rtb.BackColor = Color.DodgerBlue
                        If rtb.Name.Contains("N3") Then
                            rtb.ForeColor = Color.DodgerBlue
                        End If
                    Next rtb
                    For Each rtb As RichTextBox In arrList
                        rtb.BackColor = Color.DodgerBlue
                        If rtb.Name.Contains("N3") Then
                            rtb.ForeColor = Color.DodgerBlue
                        End If
                    Next rtb
                    flagJackpot = True
                End If
                If arrCount0 = 1 And arrCount = 2 And arrCount1 = 1 Then
                    For Each rtb As RichTextBox In arrList0
                        rtb.BackColor = Color.DodgerBlue
                        If rtb.Name.Contains("N3") Then
                            rtb.ForeColor = Color.DodgerBlue
                        End If
                    Next rtb
                    For Each rtb As RichTextBox In arrList1
                        rtb.BackColor = Color.DodgerBlue
                        If rtb.Name.Contains("N3") Then
                            rtb.ForeColor = Color.DodgerBlue
                        End If
                    Next rtb
                    For Each rtb As RichTextBox In arrList
                        rtb.BackColor = Color.DodgerBlue
                        If rtb.Name.Contains("N3") Then
                            rtb.ForeColor = Color.DodgerBlue
                        End If
                    Next rtb
                    flagJackpot = True
                End If
                ' Mirror of the previous block, with the roles swapped: two number lines, one
                ' letter line and one diagonal.
                If arrCount0 = 2 And arrCount = 1 And arrCount1 = 1 Then
                    For Each rtb As RichTextBox In arrList0
                        rtb.BackColor = Color.DodgerBlue
                        If rtb.Name.Contains("N3") Then
                            rtb.ForeColor = Color.DodgerBlue
                        End If
                    Next rtb
                    For Each rtb As RichTextBox In arrList1
                        rtb.BackColor = Color.DodgerBlue
                        If rtb.Name.Contains("N3") Then
                            rtb.ForeColor = Color.DodgerBlue
                        End If
                    Next rtb
                    For Each rtb As RichTextBox In arrList
                        rtb.BackColor = Color.DodgerBlue
                        If rtb.Name.Contains("N3") Then
                            rtb.ForeColor = Color.DodgerBlue
                        End If
                    Next rtb
                    flagJackpot = True
                End If
                ' Two number lines and both diagonals. arrCount is not tested, so any letter lines
                ' counted at the same time are recoloured as well.
                If arrCount0 = 2 And arrCount1 = 2 Then
                    For Each rtb As RichTextBox In arrList0
                        rtb.BackColor = Color.DodgerBlue
                        If rtb.Name.Contains("N3") Then
                            rtb.ForeColor = Color.DodgerBlue
                        End If
                    Next rtb
                    For Each rtb As RichTextBox In arrList1
                        rtb.BackColor = Color.DodgerBlue
                        If rtb.Name.Contains("N3") Then
                            rtb.ForeColor = Color.DodgerBlue
                        End If
                    Next rtb
                    For Each rtb As RichTextBox In arrList
                        rtb.BackColor = Color.DodgerBlue
                        If rtb.Name.Contains("N3") Then
                            rtb.ForeColor = Color.DodgerBlue
                        End If
                    Next rtb
                    flagJackpot = True
                End If
                ' Two letter lines and both diagonals, with arrCount0 left unchecked. arrList0 is
                ' still recoloured, so number lines counted alongside take the colour even though
                ' the match did not need them.
                If arrCount = 2 And arrCount1 = 2 Then
                    For Each rtb As RichTextBox In arrList0
                        rtb.BackColor = Color.DodgerBlue
                        If rtb.Name.Contains("N3") Then
                            rtb.ForeColor = Color.DodgerBlue
                        End If
                    Next rtb
                    For Each rtb As RichTextBox In arrList1
                        rtb.BackColor = Color.DodgerBlue
                        If rtb.Name.Contains("N3") Then
                            rtb.ForeColor = Color.DodgerBlue
                        End If
                    Next rtb
                    For Each rtb As RichTextBox In arrList
                        rtb.BackColor = Color.DodgerBlue
                        If rtb.Name.Contains("N3") Then
                            rtb.ForeColor = Color.DodgerBlue
                        End If
                    Next rtb
                    ' After this last pattern the loop moves on to the next card, whose counters
                    ' and lists start from zero.
                    flagJackpot = True
                End If
            End If
        Next i
    End Sub
End Class
