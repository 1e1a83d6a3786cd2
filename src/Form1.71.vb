' Scans up to ten registered cards and flags a win when one card has two qualifying letter lines,
' two qualifying number lines and both diagonals qualifying at the same time. Each card is a grid
' of cells found by names built from "rtbCard", the card number, a letter and a number from 1 to
' 5. A line qualifies when each of its five cells has a Red or DodgerBlue back colour and the five
' are not all DodgerBlue, so at least one is Red. The single method reads all its input from the
' form's controls and collects the cells of the lines it counts into per-card lists. On a win it
' repaints those cells DodgerBlue and sets the form field flagBingo.
Partial Public Class Form1
    Inherits Form

#Region " /* Methods */ "
    ''' <summary>
    ''' Has no return value; its only outputs are the repainted cells and flagBingo. Every
    ''' Controls.Find lookup searches the whole control tree and is indexed at (0), so each named
    ''' label and cell must exist or an IndexOutOfRangeException is thrown. VB's And and Or do not
    ''' short-circuit, so every lookup in a condition runs even after one operand is already False.
    ''' </summary>
    Private Sub TwoOfEach()
        ' Cards are numbered 1 to 10; each card's checks use fresh local counters and lists, so
        ' nothing carries over from one card to the next.
        For n As Integer = 1 To 10
            ' Only cards whose registration label shows exactly "Card Registered" are examined;
            ' any other text skips the card entirely.
            If Controls.Find("lblRegisterCard" & n, True)(0).Text = "Card Registered" Then
                ' Counts qualifying lines of the form B1 to B5 (one letter, all five numbers); it
                ' stops at 2 because later hits only set it to 2 again.
                Dim count As Integer = 0
                ' Holds the cells of at most the first two qualifying letter lines; the Count < 10
                ' guards allow two batches of five and then refuse any more.
                Dim twinListFF As New ArrayList
                ' Each of the five lines gets the same two-step test: an all-DodgerBlue line
                ' matches the first branch and is left uncounted, otherwise it counts only if
                ' every cell is Red or DodgerBlue. For example, cells Red, DodgerBlue, Red, Red,
                ' Red count, while a line with any cell of another colour does not.
                If Controls.Find("rtbCard" & n & "B1", True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" & n & "B2", True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" & n & "B3", True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" & n & "B4", True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" & n & "B5", True)(0).BackColor = Color.DodgerBlue Then
                    'one row
                ElseIf (Controls.Find("rtbCard" & n & "B1", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & n & "B1", True)(0).BackColor = Color.DodgerBlue) And (Controls.Find("rtbCard" & n & "B2", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & n & "B2", True)(0).BackColor = Color.DodgerBlue) And (Controls.Find("rtbCard" & n & "B3", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & n & "B3", True)(0).BackColor = Color.DodgerBlue) And (Controls.Find("rtbCard" & n & "B4", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & n & "B4", True)(0).BackColor = Color.DodgerBlue) And (Controls.Find("rtbCard" & n & "B5", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & n & "B5", True)(0).BackColor = Color.DodgerBlue) Then
                    ' B is tested first, so when it qualifies count can only be 0 here and is set
                    ' straight to 1 without the check used for the later lines.
                    count = 1
                    ' Always true here, because the list is empty before the B line is tested.
                    If twinListFF.Count < 10 Then
                        For i As Integer = 1 To 5
                            ' Adds B1 through B5 in number order; these are the same controls the
                            ' final loop repaints on a win.
                            twinListFF.Add(Controls.Find("rtbCard" & n & "B" & i, True)(0))
                        Next
                    End If
                End If


                If Controls.Find("rtbCard" & n & "I1", True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" & n & "I2", True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" & n & "I3", True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" & n & "I4", True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" & n & "I5", True)(0).BackColor = Color.DodgerBlue Then
                    'one row
                ElseIf (Controls.Find("rtbCard" & n & "I1", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & n & "I1", True)(0).BackColor = Color.DodgerBlue) And (Controls.Find("rtbCard" & n & "I2", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & n & "I2", True)(0).BackColor = Color.DodgerBlue) And (Controls.Find("rtbCard" & n & "I3", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & n & "I3", True)(0).BackColor = Color.DodgerBlue) And (Controls.Find("rtbCard" & n & "I4", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & n & "I4", True)(0).BackColor = Color.DodgerBlue) And (Controls.Find("rtbCard" & n & "I5", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & n & "I5", True)(0).BackColor = Color.DodgerBlue) Then
                    If count >= 1 Then
                        count = 2
                    Else
                        count = 1
                    End If
                    If twinListFF.Count < 10 Then
                        For i As Integer = 1 To 5
                            twinListFF.Add(Controls.Find("rtbCard" & n & "I" & i, True)(0))
                        Next
                    End If
                End If

                ' The N line includes N3, the cell that the final loops also give a DodgerBlue
                ' text colour.
                If Controls.Find("rtbCard" & n & "N1", True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" & n & "N2", True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" & n & "N3", True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" & n & "N4", True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" & n & "N5", True)(0).BackColor = Color.DodgerBlue Then
                    'one row
                ElseIf (Controls.Find("rtbCard" & n & "N1", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & n & "N1", True)(0).BackColor = Color.DodgerBlue) And (Controls.Find("rtbCard" & n & "N2", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & n & "N2", True)(0).BackColor = Color.DodgerBlue) And (Controls.Find("rtbCard" & n & "N3", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & n & "N3", True)(0).BackColor = Color.DodgerBlue) And (Controls.Find("rtbCard" & n & "N4", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & n & "N4", True)(0).BackColor = Color.DodgerBlue) And (Controls.Find("rtbCard" & n & "N5", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & n & "N5", True)(0).BackColor = Color.DodgerBlue) Then
                    If count >= 1 Then
                        count = 2
                    Else
                        count = 1
                    End If
                    If twinListFF.Count < 10 Then
                        For i As Integer = 1 To 5
                            twinListFF.Add(Controls.Find("rtbCard" & n & "N" & i, True)(0))
                        Next
                    End If
                End If

                ' Same test for the G line; reaching here with count already 2 changes nothing,
                ' and the guard below then blocks adding cells because two lines have already
                ' filled the list to 10.
                If Controls.Find("rtbCard" & n & "G1", True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" & n & "G2", True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" & n & "G3", True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" & n & "G4", True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" & n & "G5", True)(0).BackColor = Color.DodgerBlue Then
                    'one row
                ElseIf (Controls.Find("rtbCard" & n & "G1", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & n & "G1", True)(0).BackColor = Color.DodgerBlue) And (Controls.Find("rtbCard" & n & "G2", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & n & "G2", True)(0).BackColor = Color.DodgerBlue) And (Controls.Find("rtbCard" & n & "G3", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & n & "G3", True)(0).BackColor = Color.DodgerBlue) And (Controls.Find("rtbCard" & n & "G4", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & n & "G4", True)(0).BackColor = Color.DodgerBlue) And (Controls.Find("rtbCard" & n & "G5", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & n & "G5", True)(0).BackColor = Color.DodgerBlue) Then
                    If count >= 1 Then
                        count = 2
                    Else
                        count = 1
                    End If
                    If twinListFF.Count < 10 Then
                        For i As Integer = 1 To 5
                            twinListFF.Add(Controls.Find("rtbCard" & n & "G" & i, True)(0))
                        Next
                    End If
                End If

                ' The O line is the last letter line; after it, count holds 0, 1 or 2 for this
                ' card.
                If Controls.Find("rtbCard" & n & "O1", True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" & n & "O2", True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" & n & "O3", True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" & n & "O4", True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" & n & "O5", True)(0).BackColor = Color.DodgerBlue Then
                    'one row
                ElseIf (Controls.Find("rtbCard" & n & "O1", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & n & "O1", True)(0).BackColor = Color.DodgerBlue) And (Controls.Find("rtbCard" & n & "O2", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & n & "O2", True)(0).BackColor = Color.DodgerBlue) And (Controls.Find("rtbCard" & n & "O3", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & n & "O3", True)(0).BackColor = Color.DodgerBlue) And (Controls.Find("rtbCard" & n & "O4", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & n & "O4", True)(0).BackColor = Color.DodgerBlue) And (Controls.Find("rtbCard" & n & "O5", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & n & "O5", True)(0).BackColor = Color.DodgerBlue) Then
                    If count >= 1 Then
                        count = 2
                    Else
                        count = 1
                    End If
                    If twinListFF.Count < 10 Then
                        For i As Integer = 1 To 5
                            twinListFF.Add(Controls.Find("rtbCard" & n & "O" & i, True)(0))
                        Next
                    End If
                End If

                ' Counts qualifying lines of the form B1, I1, N1, G1, O1 (one number across all
                ' letters), capped at 2 in the same way as count.
                Dim countDiag As Integer = 0
                ' Collects the cells of at most the first two qualifying number lines, checked in
                ' order from 1 to 5.
                Dim tList1 As New ArrayList
                If Controls.Find("rtbCard" & n & "B1", True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" & n & "I1", True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" & n & "N1", True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" & n & "G1", True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" & n & "O1", True)(0).BackColor = Color.DodgerBlue Then
                    'one row
                ElseIf (Controls.Find("rtbCard" & n & "B1", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & n & "B1", True)(0).BackColor = Color.DodgerBlue) And (Controls.Find("rtbCard" & n & "I1", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & n & "I1", True)(0).BackColor = Color.DodgerBlue) And (Controls.Find("rtbCard" & n & "N1", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & n & "N1", True)(0).BackColor = Color.DodgerBlue) And (Controls.Find("rtbCard" & n & "G1", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & n & "G1", True)(0).BackColor = Color.DodgerBlue) And (Controls.Find("rtbCard" & n & "O1", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & n & "O1", True)(0).BackColor = Color.DodgerBlue) Then
                    ' The first qualifying row sets countDiag to 1 and a second raises it to 2, as
                    ' with the columns.
                    If countDiag >= 1 Then
                        countDiag = 2
                    Else
                        countDiag = 1
                    End If
                    If tList1.Count < 10 Then
                        ' Each entry of bingoArr supplies the letter part of a cell name, in the
                        ' array's order, while the number part is fixed at 1; an entry with no
                        ' matching control makes the (0) index throw.
                        For Each strHorz As String In bingoArr
                            tList1.Add(Controls.Find("rtbCard" & n & strHorz & "1", True)(0))
                        Next
                    End If
                End If

                If Controls.Find("rtbCard" & n & "B2", True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" & n & "I2", True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" & n & "N2", True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" & n & "G2", True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" & n & "O2", True)(0).BackColor = Color.DodgerBlue Then
                    'one row
                ElseIf (Controls.Find("rtbCard" & n & "B2", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & n & "B2", True)(0).BackColor = Color.DodgerBlue) And (Controls.Find("rtbCard" & n & "I2", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & n & "I2", True)(0).BackColor = Color.DodgerBlue) And (Controls.Find("rtbCard" & n & "N2", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & n & "N2", True)(0).BackColor = Color.DodgerBlue) And (Controls.Find("rtbCard" & n & "G2", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & n & "G2", True)(0).BackColor = Color.DodgerBlue) And (Controls.Find("rtbCard" & n & "O2", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & n & "O2", True)(0).BackColor = Color.DodgerBlue) Then
                    If countDiag >= 1 Then
                        countDiag = 2
                    Else
                        countDiag = 1
                    End If
                    ' As with the letter lines, this admits five cells from each of the first two
                    ' qualifying number lines and no more.
                    If tList1.Count < 10 Then
                        For Each strHorz As String In bingoArr
                            tList1.Add(Controls.Find("rtbCard" & n & strHorz & "2", True)(0))
                        Next
                    End If
                End If

                If Controls.Find("rtbCard" & n & "B3", True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" & n & "I3", True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" & n & "N3", True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" & n & "G3", True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" & n & "O3", True)(0).BackColor = Color.DodgerBlue Then
                    'one row
                ElseIf (Controls.Find("rtbCard" & n & "B3", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & n & "B3", True)(0).BackColor = Color.DodgerBlue) And (Controls.Find("rtbCard" & n & "I3", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & n & "I3", True)(0).BackColor = Color.DodgerBlue) And (Controls.Find("rtbCard" & n & "N3", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & n & "N3", True)(0).BackColor = Color.DodgerBlue) And (Controls.Find("rtbCard" & n & "G3", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & n & "G3", True)(0).BackColor = Color.DodgerBlue) And (Controls.Find("rtbCard" & n & "O3", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & n & "O3", True)(0).BackColor = Color.DodgerBlue) Then
                    If countDiag >= 1 Then
                        countDiag = 2
                    Else
                        countDiag = 1
                    End If
                    If tList1.Count < 10 Then
                        For Each strHorz As String In bingoArr
                            tList1.Add(Controls.Find("rtbCard" & n & strHorz & "3", True)(0))
                        Next
                    End If
                End If

                If Controls.Find("rtbCard" & n & "B4", True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" & n & "I4", True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" & n & "N4", True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" & n & "G4", True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" & n & "O4", True)(0).BackColor = Color.DodgerBlue Then
                    'one row
                ElseIf (Controls.Find("rtbCard" & n & "B4", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & n & "B4", True)(0).BackColor = Color.DodgerBlue) And (Controls.Find("rtbCard" & n & "I4", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & n & "I4", True)(0).BackColor = Color.DodgerBlue) And (Controls.Find("rtbCard" & n & "N4", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & n & "N4", True)(0).BackColor = Color.DodgerBlue) And (Controls.Find("rtbCard" & n & "G4", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & n & "G4", True)(0).BackColor = Color.DodgerBlue) And (Controls.Find("rtbCard" & n & "O4", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & n & "O4", True)(0).BackColor = Color.DodgerBlue) Then
                    If countDiag >= 1 Then
                        countDiag = 2
                    Else
                        countDiag = 1
                    End If
                    If tList1.Count < 10 Then
                        For Each strHorz As String In bingoArr
                            tList1.Add(Controls.Find("rtbCard" & n & strHorz & "4", True)(0))
                        Next
                    End If
                End If

                If Controls.Find("rtbCard" & n & "B5", True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" & n & "I5", True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" & n & "N5", True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" & n & "G5", True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" & n & "O5", True)(0).BackColor = Color.DodgerBlue Then
                    'one row
                ElseIf (Controls.Find("rtbCard" & n & "B5", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & n & "B5", True)(0).BackColor = Color.DodgerBlue) And (Controls.Find("rtbCard" & n & "I5", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & n & "I5", True)(0).BackColor = Color.DodgerBlue) And (Controls.Find("rtbCard" & n & "N5", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & n & "N5", True)(0).BackColor = Color.DodgerBlue) And (Controls.Find("rtbCard" & n & "G5", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & n & "G5", True)(0).BackColor = Color.DodgerBlue) And (Controls.Find("rtbCard" & n & "O5", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & n & "O5", True)(0).BackColor = Color.DodgerBlue) Then
                    If countDiag >= 1 Then
                        countDiag = 2
                    Else
                        countDiag = 1
                    End If
                    If tList1.Count < 10 Then
                        For Each strHorz As String In bingoArr
                            tList1.Add(Controls.Find("rtbCard" & n & strHorz & "5", True)(0))
                        Next
                    End If
                End If

                ' Tracks the two diagonals: it ends at 2 only when both qualify, and at 1 when
                ' just one does.
                Dim countDiag2 As Integer = 0
                ' Holds the cells of the qualifying diagonals, up to ten entries; N3 lies on both
                ' diagonals, so it can appear twice.
                Dim tList11 As New ArrayList
                ' First diagonal, B1, I2, N3, G4, O5, tested with the same two-step colour rule.
                If Controls.Find("rtbCard" & n & "B1", True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" & n & "I2", True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" & n & "N3", True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" & n & "G4", True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" & n & "O5", True)(0).BackColor = Color.DodgerBlue Then
                    'diag
                ElseIf (Controls.Find("rtbCard" & n & "B1", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & n & "B1", True)(0).BackColor = Color.DodgerBlue) And (Controls.Find("rtbCard" & n & "I2", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & n & "I2", True)(0).BackColor = Color.DodgerBlue) And (Controls.Find("rtbCard" & n & "N3", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & n & "N3", True)(0).BackColor = Color.DodgerBlue) And (Controls.Find("rtbCard" & n & "G4", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & n & "G4", True)(0).BackColor = Color.DodgerBlue) And (Controls.Find("rtbCard" & n & "O5", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & n & "O5", True)(0).BackColor = Color.DodgerBlue) Then
                    ' This is the first diagonal tested, so a hit sets the counter to 1 directly.
                    countDiag2 = 1
                    ' Starts at 1 and rises by one per bingoArr entry, pairing the first entry
                    ' with 1, the second with 2 and so on down the diagonal.
                    Dim twinInt As Integer = 1
                    If tList11.Count < 10 Then
                        For Each strHorz As String In bingoArr
                            tList11.Add(Controls.Find("rtbCard" & n & strHorz & twinInt, True)(0))
                            twinInt += 1
                        Next
                    End If
                End If

                ' Second diagonal, B5, I4, N3, G2, O1.
                If Controls.Find("rtbCard" & n & "B5", True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" & n & "I4", True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" & n & "N3", True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" & n & "G2", True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" & n & "O1", True)(0).BackColor = Color.DodgerBlue Then
                    'diag
                ElseIf (Controls.Find("rtbCard" & n & "B5", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & n & "B5", True)(0).BackColor = Color.DodgerBlue) And (Controls.Find("rtbCard" & n & "I4", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & n & "I4", True)(0).BackColor = Color.DodgerBlue) And (Controls.Find("rtbCard" & n & "N3", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & n & "N3", True)(0).BackColor = Color.DodgerBlue) And (Controls.Find("rtbCard" & n & "G2", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & n & "G2", True)(0).BackColor = Color.DodgerBlue) And (Controls.Find("rtbCard" & n & "O1", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & n & "O1", True)(0).BackColor = Color.DodgerBlue) Then
                    ' Unlike the other counters, this tests for equality with 1: if the first
                    ' diagonal qualified it becomes 2, otherwise this diagonal alone sets it to 1.
                    If countDiag2 = 1 Then
                        countDiag2 = 2
                    Else
                        countDiag2 = 1
                    End If
                    ' Counts down from 5 so that successive bingoArr entries pair with 5, 4, 3, 2,
                    ' 1, matching the second diagonal.
                    Dim twinInt As Integer = 5
                    If tList11.Count < 10 Then
                        For Each strHorz As String In bingoArr
                            tList11.Add(Controls.Find("rtbCard" & n & strHorz & twinInt, True)(0))
                            twinInt -= 1
                        Next
                    End If
                End If

                ' A win needs all three counters at 2: two letter lines, two number lines and both
                ' diagonals qualifying together. If any one falls short, for example only one
                ' diagonal qualifying, the card is left untouched.
                If countDiag = 2 And count = 2 And countDiag2 = 2 Then
                    ' Each collected element is cast to RichTextBox here, so the cells must be
                    ' RichTextBox controls or the loop throws InvalidCastException.
                    For Each rtb As RichTextBox In tList1
                        rtb.BackColor = Color.DodgerBlue
                        ' The N3 cell also gets its text colour set to its new back colour, which
                        ' makes its text blend into the background.
                        If rtb.Name.Contains("N3") Then rtb.ForeColor = Color.DodgerBlue
                    Next
                    ' The diagonal cells are repainted the same way; N3 may be repainted twice,
                    ' which has no further effect.
                    For Each rtb As RichTextBox In tList11
                        rtb.BackColor = Color.DodgerBlue
                        If rtb.Name.Contains("N3") Then rtb.ForeColor = Color.DodgerBlue
                    Next
                    ' Letter line cells come last; the three lists can share cells, and painting a
                    ' cell again leaves it the same.
                    For Each rtb As RichTextBox In twinListFF
                        rtb.BackColor = Color.DodgerBlue
                        If rtb.Name.Contains("N3") Then rtb.ForeColor = Color.DodgerBlue
                    Next
                    ' flagBingo is a form-level field that this method only sets True and never
                    ' clears; the loop does not stop here, so later cards can still win and be
                    ' repainted.
                    flagBingo = True
                End If
            End If
        Next
    End Sub


#End Region

End Class
