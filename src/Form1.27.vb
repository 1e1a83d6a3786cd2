Partial Public Class Form1
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' For each registered card (1 to 10), counts the open rows, columns and diagonals. If the
    ''' counts form one of five mixes, it paints those lines blue and sets flagBingo. The mixes are:
    ''' 1 row + 1 column + 1 diagonal, 2 rows + 1 column, 2 rows + 1 diagonal, 1 row + 2 columns,
    ''' and 2 columns + 1 diagonal. Counts are compared with =, so any other totals, for example 3
    ''' rows, leave the card unpainted.
    ''' </summary>
    Private Sub ThreeEasyLines()

        ' i is the card number, and every control name is built from it. For example, "rtbCard" &
        ' 10 & "B1" gives "rtbCard10B1", so card 10 works like cards 1 to 9 with a two-digit
        ' number in the middle of the name.
        Dim i As Integer = 1
        ' Each list gathers the RichTextBox squares of one kind of open line on the current card.
        ' Painting can then run after all twelve line checks (five columns, five rows, two
        ' diagonals) without looking the squares up again.
        Dim diagArr, rowArr, colArr As ArrayList
        ' The mix tests at the end read these counts, not the list sizes. Each count rises by one
        ' for each open line, so colArrCount = 2 goes with ten entries in colArr.
        Dim diagArrCount, rowArrCount, colArrCount As Integer

        ' Each card is read and painted before the next card is touched. Painting changes only
        ' controls whose names carry this card's number, so one card's result cannot change
        ' another card's result in the same call.
        For i = 1 To 10
            ' Only a label whose text is exactly "Card Registered" lets its card be checked.
            ' Find(...)(0) throws if lblRegisterCard1 to lblRegisterCard10 are not all present.
            If Me.Controls.Find("lblRegisterCard" & i, True)(0).Text = "Card Registered" Then

                ' Counts and lists are reset for each card, so lines from one card are never
                ' combined with another card's lines.
                colArrCount = 0
                ' A new list for each card matters because the paint loops walk the whole list. A
                ' list kept from the previous card would repaint that card's squares whenever this
                ' card wins.
                colArr = New ArrayList
                ' A line that is already all blue lands in this empty branch and is not counted,
                ' so squares painted by an earlier call cannot make a new win. A line counts only
                ' when every square is Red or DodgerBlue and at least one is still Red. For
                ' example, B1 to B4 blue with B5 red counts, but all five blue does not.
                If Me.Controls.Find("rtbCard" & i & "B1", True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & i & "B2", True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & i & "B3", True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & i & "B4", True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & i & "B5", True)(0).BackColor = Color.DodgerBlue Then
                ElseIf (Me.Controls.Find("rtbCard" & i & "B1", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & i & "B1", True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & i & "B2", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & i & "B2", True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & i & "B3", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & i & "B3", True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & i & "B4", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & i & "B4", True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & i & "B5", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & i & "B5", True)(0).BackColor = Color.DodgerBlue) Then
                    ' colArr grows by five controls here, in B1 to B5 order, while the count grows
                    ' by one.
                    colArrCount += 1
                    For t = 1 To 5
                        ' The list holds the card's own RichTextBox controls, so the painting
                        ' below changes the squares on the form.
                        colArr.Add(Me.Controls.Find("rtbCard" & i & "B" & t, True)(0))
                    Next
                End If
                ' VB's And and Or always evaluate both sides. So every square of the line is
                ' looked up in both the all-blue test and the open test, even after an earlier
                ' square has failed. A missing square control throws here whatever the other
                ' squares hold.
                If Me.Controls.Find("rtbCard" & i & "I1", True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & i & "I2", True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & i & "I3", True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & i & "I4", True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & i & "I5", True)(0).BackColor = Color.DodgerBlue Then
                ElseIf (Me.Controls.Find("rtbCard" & i & "I1", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & i & "I1", True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & i & "I2", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & i & "I2", True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & i & "I3", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & i & "I3", True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & i & "I4", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & i & "I4", True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & i & "I5", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & i & "I5", True)(0).BackColor = Color.DodgerBlue) Then
                    colArrCount += 1
                    For t = 1 To 5
                        colArr.Add(Me.Controls.Find("rtbCard" & i & "I" & t, True)(0))
                    Next
                End If

                ' Column N holds N3, the square it shares with row 3 and both diagonals. An open
                ' column N together with an open row 3 and an open diagonal puts the N3 control
                ' into all three lists.
                If Me.Controls.Find("rtbCard" & i & "N1", True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & i & "N2", True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & i & "N3", True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & i & "N4", True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & i & "N5", True)(0).BackColor = Color.DodgerBlue Then
                ElseIf (Me.Controls.Find("rtbCard" & i & "N1", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & i & "N1", True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & i & "N2", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & i & "N2", True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & i & "N3", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & i & "N3", True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & i & "N4", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & i & "N4", True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & i & "N5", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & i & "N5", True)(0).BackColor = Color.DodgerBlue) Then
                    colArrCount += 1
                    For t = 1 To 5
                        colArr.Add(Me.Controls.Find("rtbCard" & i & "N" & t, True)(0))
                    Next
                End If

                ' Color equality compares more than the ARGB value. A BackColor set with
                ' Color.FromArgb(255, 0, 0) does not equal Color.Red, so that square would read as
                ' neither Red nor DodgerBlue and would close the line.
                If Me.Controls.Find("rtbCard" & i & "G1", True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & i & "G2", True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & i & "G3", True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & i & "G4", True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & i & "G5", True)(0).BackColor = Color.DodgerBlue Then
                ElseIf (Me.Controls.Find("rtbCard" & i & "G1", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & i & "G1", True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & i & "G2", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & i & "G2", True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & i & "G3", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & i & "G3", True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & i & "G4", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & i & "G4", True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & i & "G5", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & i & "G5", True)(0).BackColor = Color.DodgerBlue) Then
                    colArrCount += 1
                    For t = 1 To 5
                        colArr.Add(Me.Controls.Find("rtbCard" & i & "G" & t, True)(0))
                    Next
                End If

                ' Column O is the last column check. Afterwards colArrCount is between 0 and 5,
                ' and colArr holds five times that many controls.
                If Me.Controls.Find("rtbCard" & i & "O1", True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & i & "O2", True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & i & "O3", True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & i & "O4", True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & i & "O5", True)(0).BackColor = Color.DodgerBlue Then
                ElseIf (Me.Controls.Find("rtbCard" & i & "O1", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & i & "O1", True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & i & "O2", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & i & "O2", True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & i & "O3", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & i & "O3", True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & i & "O4", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & i & "O4", True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & i & "O5", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & i & "O5", True)(0).BackColor = Color.DodgerBlue) Then
                    colArrCount += 1
                    For t = 1 To 5
                        ' t runs from 1 to 5, giving names such as "rtbCard4O5" for card 4, row 5
                        ' of column O.
                        colArr.Add(Me.Controls.Find("rtbCard" & i & "O" & t, True)(0))
                    Next
                End If

                ' The row checks build control names from bingoArr, while the column checks above
                ' spell out B, I, N, G and O directly. Both must refer to the same five columns.
                rowArrCount = 0
                rowArr = New ArrayList
                ' Row checks flip the naming used for columns: the row number stays fixed and the
                ' column letter changes. Row 1 is B1, I1, N1, G1, O1.
                If Me.Controls.Find("rtbCard" & i & "B1", True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & i & "I1", True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & i & "N1", True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & i & "G1", True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & i & "O1", True)(0).BackColor = Color.DodgerBlue Then
                ElseIf (Me.Controls.Find("rtbCard" & i & "B1", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & i & "B1", True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & i & "I1", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & i & "I1", True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & i & "N1", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & i & "N1", True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & i & "G1", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & i & "G1", True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & i & "O1", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & i & "O1", True)(0).BackColor = Color.DodgerBlue) Then
                    ' rowArrCount counts the open rows. rowArr gets five controls for each one, so
                    ' a count of 2 means 10 entries.
                    rowArrCount += 1

                    For Each column As String In bingoArr
                        ' The name is "rtbCard" & card & column & row. For example, card 3, column
                        ' "N", row 1 gives "rtbCard3N1".
                        rowArr.Add(Me.Controls.Find("rtbCard" & i & column & "1", True)(0))
                    Next
                End If

                ' For example, if B2, I2 and G2 are Red and N2 and O2 are DodgerBlue, the all-blue
                ' test fails at B2. The open test then passes, so rowArrCount goes up by one.
                If Me.Controls.Find("rtbCard" & i & "B2", True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & i & "I2", True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & i & "N2", True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & i & "G2", True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & i & "O2", True)(0).BackColor = Color.DodgerBlue Then
                ElseIf (Me.Controls.Find("rtbCard" & i & "B2", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & i & "B2", True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & i & "I2", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & i & "I2", True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & i & "N2", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & i & "N2", True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & i & "G2", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & i & "G2", True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & i & "O2", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & i & "O2", True)(0).BackColor = Color.DodgerBlue) Then
                    rowArrCount += 1

                    For Each column As String In bingoArr
                        rowArr.Add(Me.Controls.Find("rtbCard" & i & column & "2", True)(0))
                    Next

                End If

                ' Row 3 crosses column N and both diagonals at N3. It is the only row that shares
                ' a square with every other kind of line.
                If Me.Controls.Find("rtbCard" & i & "B3", True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & i & "I3", True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & i & "N3", True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & i & "G3", True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & i & "O3", True)(0).BackColor = Color.DodgerBlue Then
                ElseIf (Me.Controls.Find("rtbCard" & i & "B3", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & i & "B3", True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & i & "I3", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & i & "I3", True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & i & "N3", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & i & "N3", True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & i & "G3", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & i & "G3", True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & i & "O3", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & i & "O3", True)(0).BackColor = Color.DodgerBlue) Then
                    rowArrCount += 1
                    For Each column As String In bingoArr
                        rowArr.Add(Me.Controls.Find("rtbCard" & i & column & "3", True)(0))
                    Next

                End If

                ' Row 4 meets the first diagonal at G4 and the second diagonal at I4. If both row
                ' and diagonal are open, that square appears in both rowArr and diagArr.
                If Me.Controls.Find("rtbCard" & i & "B4", True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & i & "I4", True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & i & "N4", True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & i & "G4", True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & i & "O4", True)(0).BackColor = Color.DodgerBlue Then
                ElseIf (Me.Controls.Find("rtbCard" & i & "B4", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & i & "B4", True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & i & "I4", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & i & "I4", True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & i & "N4", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & i & "N4", True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & i & "G4", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & i & "G4", True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & i & "O4", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & i & "O4", True)(0).BackColor = Color.DodgerBlue) Then
                    rowArrCount += 1

                    For Each column As String In bingoArr
                        rowArr.Add(Me.Controls.Find("rtbCard" & i & column & "4", True)(0))
                    Next
                End If

                ' Row 5 holds B5, where the second diagonal starts, and O5, where the first
                ' diagonal ends.
                If Me.Controls.Find("rtbCard" & i & "B5", True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & i & "I5", True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & i & "N5", True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & i & "G5", True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & i & "O5", True)(0).BackColor = Color.DodgerBlue Then
                ElseIf (Me.Controls.Find("rtbCard" & i & "B5", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & i & "B5", True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & i & "I5", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & i & "I5", True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & i & "N5", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & i & "N5", True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & i & "G5", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & i & "G5", True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & i & "O5", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & i & "O5", True)(0).BackColor = Color.DodgerBlue) Then
                    ' After this row, rowArrCount is between 0 and 5. Only the values 1 and 2 take
                    ' part in the mix tests below.
                    rowArrCount += 1

                    For Each column As String In bingoArr
                        rowArr.Add(Me.Controls.Find("rtbCard" & i & column & "5", True)(0))
                    Next
                End If

                ' Diagonals are counted separately from rows and columns, because each accepted
                ' mix allows at most one diagonal.
                diagArrCount = 0
                diagArr = New ArrayList
                ' The first diagonal runs from B1 to O5, with the column and the row both moving
                ' forward by one at each step.
                If Me.Controls.Find("rtbCard" & i & "B1", True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & i & "I2", True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & i & "N3", True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & i & "G4", True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & i & "O5", True)(0).BackColor = Color.DodgerBlue Then
                ElseIf (Me.Controls.Find("rtbCard" & i & "B1", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & i & "B1", True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & i & "I2", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & i & "I2", True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & i & "N3", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & i & "N3", True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & i & "G4", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & i & "G4", True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & i & "O5", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & i & "O5", True)(0).BackColor = Color.DodgerBlue) Then
                    diagArrCount += 1
                    ' Row goes up by one for each bingoArr entry. This gives B1, I2, N3, G4, O5
                    ' only if bingoArr lists B, I, N, G, O in that order. A sixth entry would ask
                    ' for row 6, and Find(...)(0) would throw.
                    Dim row As Integer = 1
                    For Each column As String In bingoArr
                        ' For example, card 2, column "G", row 4 gives "rtbCard2G4".
                        diagArr.Add(Me.Controls.Find("rtbCard" & i & column & row, True)(0))
                        row += 1
                    Next
                End If

                ' The second diagonal runs from B5 up to O1. It meets the first diagonal only at
                ' N3.
                If Me.Controls.Find("rtbCard" & i & "B5", True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & i & "I4", True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & i & "N3", True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & i & "G2", True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & i & "O1", True)(0).BackColor = Color.DodgerBlue Then
                ElseIf (Me.Controls.Find("rtbCard" & i & "B5", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & i & "B5", True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & i & "I4", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & i & "I4", True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & i & "N3", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & i & "N3", True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & i & "G2", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & i & "G2", True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & i & "O1", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & i & "O1", True)(0).BackColor = Color.DodgerBlue) Then
                    diagArrCount += 1
                    ' Mirror of the first diagonal: B5, I4, N3, G2, O1, under the same bingoArr
                    ' ordering.
                    Dim row As Integer = 5
                    For Each column As String In bingoArr
                        diagArr.Add(Me.Controls.Find("rtbCard" & i & column & row, True)(0))
                        ' row goes 5, 4, 3, 2, 1 as the loop moves through the five bingoArr
                        ' entries. The variable is declared inside this branch, so its final value
                        ' of 0 is never read.
                        row = row - 1
                    Next

                End If

                ' Crossing lines share a square, so one control can sit in two lists. Painting it
                ' twice sets the same colors and changes nothing.
                If rowArrCount = 1 And colArrCount = 1 And diagArrCount = 1 Then

                    ' Example: row 3, column N and the B1 to O5 diagonal are open, giving counts
                    ' 1, 1 and 1. The three lists hold 15 entries but only 13 different squares,
                    ' because all three lines meet at N3. With one row and one column but no
                    ' diagonal, none of the five tests matches. For Each ... As RichTextBox
                    ' converts each stored control, so a found control of another type would throw
                    ' here.
                    For Each rtb As RichTextBox In rowArr
                        rtb.BackColor = Color.DodgerBlue
                        ' Once N3 is painted, its text color matches its blue background, so its
                        ' text cannot be seen. The match is a substring test on the control name.
                        If rtb.Name.Contains("N3") Then
                            ' Only the N3 square gets its ForeColor changed. Every other painted
                            ' square keeps its ForeColor, so its text stays readable on the blue
                            ' background.
                            rtb.ForeColor = Color.DodgerBlue
                        End If

                    Next
                    For Each rtb As RichTextBox In diagArr
                        ' The order of painting does not matter. Every list sets the same
                        ' BackColor, so a square in two lists ends up the same either way.
                        rtb.BackColor = Color.DodgerBlue
                        If rtb.Name.Contains("N3") Then
                            rtb.ForeColor = Color.DodgerBlue
                        End If
                    Next
                    For Each rtb As RichTextBox In colArr
                        rtb.BackColor = Color.DodgerBlue
                        If rtb.Name.Contains("N3") Then
                            rtb.ForeColor = Color.DodgerBlue
                        End If
                    Next
                    ' This method only ever sets flagBingo to True, never back to False. Once any
                    ' card wins, the flag stays set while later cards are checked.
                    flagBingo = True

                End If
                ' More than one of these blocks can match the same card. With 2 rows, 1 column and
                ' 1 diagonal, both this block and the next one run, so all four lines are painted
                ' and flagBingo is set twice.
                If rowArrCount = 2 And colArrCount = 1 Then
                    ' diagArrCount is not tested here. With 2 rows, 1 column and 2 diagonals, this
                    ' block paints the rows and the column. The diagonal tests all require exactly
                    ' one diagonal, so the two open diagonals stay unpainted.
                    For Each rtb As RichTextBox In rowArr
                        rtb.BackColor = Color.DodgerBlue
                        If rtb.Name.Contains("N3") Then
                            rtb.ForeColor = Color.DodgerBlue
                        End If
                    Next
                    For Each rtb As RichTextBox In colArr
                        rtb.BackColor = Color.DodgerBlue
                        If rtb.Name.Contains("N3") Then
                            rtb.ForeColor = Color.DodgerBlue
                        End If
                    Next
                    ' The flag is set only after both lists are painted. Anything reading it
                    ' afterwards sees the squares already blue.
                    flagBingo = True

                End If
                If rowArrCount = 2 And diagArrCount = 1 Then
                    ' This test ignores colArrCount. Example: rows 1 and 5 plus the B1 to O5
                    ' diagonal give counts 2, 0 and 1. Rows and diagonal share B1 and O5, so 13
                    ' different squares turn blue.
                    For Each rtb As RichTextBox In rowArr
                        rtb.BackColor = Color.DodgerBlue
                        If rtb.Name.Contains("N3") Then
                            rtb.ForeColor = Color.DodgerBlue
                        End If
                    Next
                    For Each rtb As RichTextBox In diagArr
                        rtb.BackColor = Color.DodgerBlue
                        If rtb.Name.Contains("N3") Then
                            rtb.ForeColor = Color.DodgerBlue
                        End If
                    Next
                    flagBingo = True

                End If

                If rowArrCount = 1 And colArrCount = 2 Then
                    For Each rtb As RichTextBox In rowArr
                        rtb.BackColor = Color.DodgerBlue
                        If rtb.Name.Contains("N3") Then
                            rtb.ForeColor = Color.DodgerBlue
                        End If
                    Next
                    For Each rtb As RichTextBox In colArr
                        rtb.BackColor = Color.DodgerBlue
                        If rtb.Name.Contains("N3") Then
                            rtb.ForeColor = Color.DodgerBlue
                        End If
                    Next
                    flagBingo = True

                End If
                If colArrCount = 2 And diagArrCount = 1 Then
                    ' rowArrCount is not tested. Example: columns B and O with the B5 to O1
                    ' diagonal give counts 0, 2 and 1. The diagonal shares B5 and O1 with the
                    ' columns, so 13 different squares are painted.
                    For Each rtb As RichTextBox In colArr
                        rtb.BackColor = Color.DodgerBlue
                        If rtb.Name.Contains("N3") Then
                            rtb.ForeColor = Color.DodgerBlue
                        End If
                    Next
                    For Each rtb As RichTextBox In diagArr
                        rtb.BackColor = Color.DodgerBlue
                        If rtb.Name.Contains("N3") Then
                            rtb.ForeColor = Color.DodgerBlue
                        End If
                    Next
                    ' This is the last mix test for the card. The next pass of the loop resets the
                    ' counts and builds new lists before reading the next card.
                    flagBingo = True

                End If


            End If

        Next

    End Sub
End Class
