' Scans up to ten bingo cards, each a 5 by 5 grid of RichTextBox cells, and looks for four
' completed lines that together form a winning pattern. A card is checked only when its
' registration label reads "Card Registered". Each cell's BackColor acts as its state: Red or
' DodgerBlue counts as marked. A line made only of DodgerBlue cells counts as already claimed and
' is skipped. For each card, the code counts completed columns, rows and diagonals, tests the
' counts against a fixed set of combinations, and then paints the winning cells DodgerBlue and
' sets the form-level flagBingo.
Option Strict Off
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    'Check for four easy lines.
    Private Sub FourEasyLines()
        ' Cards are numbered 1 to 10, and every control name below is built from this number.
        ' Find(...)(0) throws IndexOutOfRangeException when no control has that name, so each
        ' label lblRegisterCardN must exist for all ten values. The 25 rtbCard cells must exist
        ' for every card that passes the registration test.
        For z = 1 To 10
            ' The label text must match "Card Registered" exactly, including case. For any other
            ' text the card's cells are never looked up.
            If Me.Controls.Find("lblRegisterCard" & z, True)(0).Text = "Card Registered" Then
                ' verDia counts the completed columns of this card, and arrVerDia gathers the cell
                ' controls of those columns for recoloring. Both are declared inside the loop, so
                ' every card starts again from zero and an empty list.
                Dim verDia As Integer = 0
                Dim arrVerDia As New ArrayList
                ' A line's cells must all be either Red or DodgerBlue to count. If all five are
                ' already DodgerBlue, the empty first branch takes the line out of the count, so a
                ' line painted by an earlier win is not counted twice. For example, B1 to B4 Red
                ' with B5 DodgerBlue counts as one column, while any cell with a third colour
                ' stops it from counting. VB's And and Or do not short-circuit, so every cell
                ' named in these conditions is looked up even after one test has failed.
                If Me.Controls.Find("rtbCard" & z & "B1", True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & z & "B2", True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & z & "B3", True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & z & "B4", True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & z & "B5", True)(0).BackColor = Color.DodgerBlue Then

                ElseIf (Me.Controls.Find("rtbCard" & z & "B1", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & z & "B1", True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & z & "B2", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & z & "B2", True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & z & "B3", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & z & "B3", True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & z & "B4", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & z & "B4", True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & z & "B5", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & z & "B5", True)(0).BackColor = Color.DodgerBlue) Then
                    ' The column is added to the count, and its five cells, B1 through B5, are
                    ' stored so they can be painted if the card wins.
                    verDia += 1
                    For pc = 1 To 5
                        arrVerDia.Add(Me.Controls.Find("rtbCard" & z & "B" & pc, True)(0))
                    Next

                End If

                If Me.Controls.Find("rtbCard" & z & "I1", True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & z & "I2", True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & z & "I3", True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & z & "I4", True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & z & "I5", True)(0).BackColor = Color.DodgerBlue Then

                ElseIf (Me.Controls.Find("rtbCard" & z & "I1", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & z & "I1", True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & z & "I2", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & z & "I2", True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & z & "I3", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & z & "I3", True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & z & "I4", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & z & "I4", True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & z & "I5", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & z & "I5", True)(0).BackColor = Color.DodgerBlue) Then
                    verDia += 1
                    For pc = 1 To 5
                        arrVerDia.Add(Me.Controls.Find("rtbCard" & z & "I" & pc, True)(0))
                    Next

                End If

                ' The N column gets the same test. N3 gets no special case here, so it has to be
                ' Red or DodgerBlue like every other cell for the column to count.
                If Me.Controls.Find("rtbCard" & z & "N1", True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & z & "N2", True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & z & "N3", True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & z & "N4", True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & z & "N5", True)(0).BackColor = Color.DodgerBlue Then

                ElseIf (Me.Controls.Find("rtbCard" & z & "N1", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & z & "N1", True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & z & "N2", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & z & "N2", True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & z & "N3", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & z & "N3", True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & z & "N4", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & z & "N4", True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & z & "N5", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & z & "N5", True)(0).BackColor = Color.DodgerBlue) Then
                    verDia += 1
                    For pc = 1 To 5
                        arrVerDia.Add(Me.Controls.Find("rtbCard" & z & "N" & pc, True)(0))
                    Next

                End If

                ' The G column gets the same column test.
                If Me.Controls.Find("rtbCard" & z & "G1", True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & z & "G2", True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & z & "G3", True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & z & "G4", True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & z & "G5", True)(0).BackColor = Color.DodgerBlue Then

                ElseIf (Me.Controls.Find("rtbCard" & z & "G1", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & z & "G1", True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & z & "G2", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & z & "G2", True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & z & "G3", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & z & "G3", True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & z & "G4", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & z & "G4", True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & z & "G5", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & z & "G5", True)(0).BackColor = Color.DodgerBlue) Then
                    verDia += 1
                    For pc = 1 To 5
                        arrVerDia.Add(Me.Controls.Find("rtbCard" & z & "G" & pc, True)(0))
                    Next
                End If

                ' The O column gets the same column test. verDia therefore ends between 0 and 5.
                If Me.Controls.Find("rtbCard" & z & "O1", True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & z & "O2", True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & z & "O3", True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & z & "O4", True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & z & "O5", True)(0).BackColor = Color.DodgerBlue Then

                ElseIf (Me.Controls.Find("rtbCard" & z & "O1", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & z & "O1", True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & z & "O2", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & z & "O2", True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & z & "O3", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & z & "O3", True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & z & "O4", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & z & "O4", True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & z & "O5", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & z & "O5", True)(0).BackColor = Color.DodgerBlue) Then
                    verDia += 1
                    For pc = 1 To 5
                        arrVerDia.Add(Me.Controls.Find("rtbCard" & z & "O" & pc, True)(0))
                    Next
                End If

                Dim horz As Integer = 0
                Dim arrHorz As New ArrayList
                ' The row is tested through the literal names B1, I1, N1, G1 and O1, but the cells
                ' stored for it are named from the strings in bingoArr. The list therefore holds
                ' the cells given by bingoArr's contents joined with row digit 1.
                If Me.Controls.Find("rtbCard" & z & "B1", True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & z & "I1", True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & z & "N1", True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & z & "G1", True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & z & "O1", True)(0).BackColor = Color.DodgerBlue Then

                ElseIf (Me.Controls.Find("rtbCard" & z & "B1", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & z & "B1", True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & z & "I1", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & z & "I1", True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & z & "N1", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & z & "N1", True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & z & "G1", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & z & "G1", True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & z & "O1", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & z & "O1", True)(0).BackColor = Color.DodgerBlue) Then
                    horz += 1
                    ' Each string in bingoArr is placed between the card number and the row digit
                    ' to form a cell name. Find returns an array of Control, so each stored item
                    ' is a Control found by that name.
                    For Each x As String In bingoArr
                        arrHorz.Add(Me.Controls.Find("rtbCard" & z & x & "1", True)(0))
                    Next
                End If

                ' Row 2 gets the same test, and its cells are stored with the digit 2.
                If Me.Controls.Find("rtbCard" & z & "B2", True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & z & "I2", True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & z & "N2", True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & z & "G2", True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & z & "O2", True)(0).BackColor = Color.DodgerBlue Then

                ElseIf (Me.Controls.Find("rtbCard" & z & "B2", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & z & "B2", True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & z & "I2", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & z & "I2", True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & z & "N2", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & z & "N2", True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & z & "G2", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & z & "G2", True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & z & "O2", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & z & "O2", True)(0).BackColor = Color.DodgerBlue) Then
                    horz += 1
                    For Each x As String In bingoArr
                        arrHorz.Add(Me.Controls.Find("rtbCard" & z & x & "2", True)(0))
                    Next
                End If

                ' Row 3 gets the same test. It passes through N3, so the centre cell has to be
                ' marked here as well.
                If Me.Controls.Find("rtbCard" & z & "B3", True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & z & "I3", True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & z & "N3", True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & z & "G3", True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & z & "O3", True)(0).BackColor = Color.DodgerBlue Then

                ElseIf (Me.Controls.Find("rtbCard" & z & "B3", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & z & "B3", True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & z & "I3", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & z & "I3", True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & z & "N3", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & z & "N3", True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & z & "G3", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & z & "G3", True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & z & "O3", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & z & "O3", True)(0).BackColor = Color.DodgerBlue) Then
                    horz += 1
                    For Each x As String In bingoArr
                        arrHorz.Add(Me.Controls.Find("rtbCard" & z & x & "3", True)(0))
                    Next
                End If

                ' Row 4 gets the same test, and its cells are stored with the digit 4.
                If Me.Controls.Find("rtbCard" & z & "B4", True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & z & "I4", True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & z & "N4", True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & z & "G4", True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & z & "O4", True)(0).BackColor = Color.DodgerBlue Then

                ElseIf (Me.Controls.Find("rtbCard" & z & "B4", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & z & "B4", True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & z & "I4", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & z & "I4", True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & z & "N4", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & z & "N4", True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & z & "G4", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & z & "G4", True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & z & "O4", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & z & "O4", True)(0).BackColor = Color.DodgerBlue) Then
                    horz += 1
                    For Each x As String In bingoArr
                        arrHorz.Add(Me.Controls.Find("rtbCard" & z & x & "4", True)(0))
                    Next
                End If

                ' Row 5 gets the same test. horz therefore ends between 0 and 5.
                If Me.Controls.Find("rtbCard" & z & "B5", True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & z & "I5", True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & z & "N5", True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & z & "G5", True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & z & "O5", True)(0).BackColor = Color.DodgerBlue Then

                ElseIf (Me.Controls.Find("rtbCard" & z & "B5", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & z & "B5", True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & z & "I5", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & z & "I5", True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & z & "N5", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & z & "N5", True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & z & "G5", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & z & "G5", True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & z & "O5", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & z & "O5", True)(0).BackColor = Color.DodgerBlue) Then
                    horz += 1
                    For Each x As String In bingoArr
                        arrHorz.Add(Me.Controls.Find("rtbCard" & z & x & "5", True)(0))
                    Next
                End If

                ' diag counts the completed diagonals, from 0 to 2, and arrDiag gathers their
                ' cells.
                Dim diag As Integer = 0
                Dim arrDiag As New ArrayList
                ' This diagonal runs from top-left to bottom-right: B1, I2, N3, G4, O5.
                If Me.Controls.Find("rtbCard" & z & "B1", True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & z & "I2", True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & z & "N3", True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & z & "G4", True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & z & "O5", True)(0).BackColor = Color.DodgerBlue Then

                ElseIf (Me.Controls.Find("rtbCard" & z & "B1", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & z & "B1", True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & z & "I2", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & z & "I2", True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & z & "N3", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & z & "N3", True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & z & "G4", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & z & "G4", True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & z & "O5", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & z & "O5", True)(0).BackColor = Color.DodgerBlue) Then
                    diag += 1
                    ' use pairs each bingoArr string with a rising row digit. The first string is
                    ' joined with 1, the second with 2, and so on through 5.
                    Dim use As Integer = 1
                    For Each x As String In bingoArr
                        arrDiag.Add(Me.Controls.Find("rtbCard" & z & x & use, True)(0))
                        use += 1
                    Next
                End If

                ' This diagonal runs from bottom-left to top-right: B5, I4, N3, G2, O1. It shares
                ' N3 with the other diagonal.
                If Me.Controls.Find("rtbCard" & z & "B5", True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & z & "I4", True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & z & "N3", True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & z & "G2", True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & z & "O1", True)(0).BackColor = Color.DodgerBlue Then

                ElseIf (Me.Controls.Find("rtbCard" & z & "B5", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & z & "B5", True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & z & "I4", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & z & "I4", True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & z & "N3", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & z & "N3", True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & z & "G2", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & z & "G2", True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & z & "O1", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & z & "O1", True)(0).BackColor = Color.DodgerBlue) Then
                    diag += 1
                    ' use starts at 5 and counts down, so the first bingoArr string is joined with
                    ' 5 and the last with 1.
                    Dim use As Integer = 5
                    For Each x As String In bingoArr
                        arrDiag.Add(Me.Controls.Find("rtbCard" & z & x & use, True)(0))
                        use -= 1
                    Next
                End If

                ' From here on, each block tests one combination of the three counts, and several
                ' blocks may fire on the same card. Counts are compared with =, so a count above
                ' the one named fails. For example, 3 columns plus 1 row gives verDia=3, horz=1,
                ' diag=0, which passes. Because of the Or, 3 columns plus 1 row plus 1 diagonal
                ' also passes.
                If (horz = 1 Or diag = 1) And verDia = 3 Then
                    ' Every cell in a counted line is painted DodgerBlue, which is how the empty
                    ' branches above skip these lines on the next call. For N3 the ForeColor is
                    ' also set to DodgerBlue, the same as its background, which hides its text.
                    ' The loop variable is typed RichTextBox, so each stored control must be a
                    ' RichTextBox or the cast fails.
                    For Each x As RichTextBox In arrHorz
                        x.BackColor = Color.DodgerBlue
                        If x.Name.Contains("N3") Then
                            x.ForeColor = Color.DodgerBlue
                        End If
                    Next
                    ' Diagonal cells are painted in this block as well. When diag is 0 this list
                    ' is empty and the loop does nothing.
                    For Each x As RichTextBox In arrDiag
                        x.BackColor = Color.DodgerBlue
                        If x.Name.Contains("N3") Then
                            x.ForeColor = Color.DodgerBlue
                        End If
                    Next
                    ' The three stored columns get the same painting, again with N3's text hidden
                    ' by matching its ForeColor to its background.
                    For Each x As RichTextBox In arrVerDia
                        x.BackColor = Color.DodgerBlue
                        If x.Name.Contains("N3") Then
                            x.ForeColor = Color.DodgerBlue
                        End If
                    Next
                    ' flagBingo is only ever set to True in this method and is never cleared here.
                    ' Once any card wins, it stays True after later cards are checked.
                    flagBingo = True
                End If

                ' Two rows plus two columns win whatever diag is. Only the row and column lists
                ' are painted, so any counted diagonal keeps its Red cells.
                If horz = 2 And verDia = 2 Then
                    For Each x As RichTextBox In arrHorz
                        x.BackColor = Color.DodgerBlue
                        If x.Name.Contains("N3") Then
                            x.ForeColor = Color.DodgerBlue
                        End If
                    Next
                    ' The columns' cells are painted in the same way as the rows'.
                    For Each x As RichTextBox In arrVerDia
                        x.BackColor = Color.DodgerBlue
                        If x.Name.Contains("N3") Then
                            x.ForeColor = Color.DodgerBlue
                        End If
                    Next
                    ' The flag is set even if an earlier block in this pass has already set it.
                    flagBingo = True
                End If

                ' Three rows with exactly one column or exactly one diagonal win. If both are 1,
                ' the condition still holds, and all three lists are painted.
                If horz = 3 And (verDia = 1 Or diag = 1) Then
                    For Each x As RichTextBox In arrHorz
                        x.BackColor = Color.DodgerBlue
                        If x.Name.Contains("N3") Then
                            x.ForeColor = Color.DodgerBlue
                        End If
                    Next
                    ' arrDiag is painted here as well as the rows, and is empty when diag is 0.
                    For Each x As RichTextBox In arrDiag
                        x.BackColor = Color.DodgerBlue
                        If x.Name.Contains("N3") Then
                            x.ForeColor = Color.DodgerBlue
                        End If
                    Next
                    ' Columns are painted so that the one-column case is covered.
                    For Each x As RichTextBox In arrVerDia
                        x.BackColor = Color.DodgerBlue
                        If x.Name.Contains("N3") Then
                            x.ForeColor = Color.DodgerBlue
                        End If
                    Next
                    ' Setting the flag again in this pass has no further effect.
                    flagBingo = True
                End If

                ' Exactly four rows win whatever the other counts are. Only rows and columns are
                ' painted, and arrVerDia is empty when verDia is 0.
                If horz = 4 Then
                    For Each x As RichTextBox In arrHorz
                        x.BackColor = Color.DodgerBlue
                        If x.Name.Contains("N3") Then
                            x.ForeColor = Color.DodgerBlue
                        End If
                    Next
                    ' Any counted columns are painted together with the rows.
                    For Each x As RichTextBox In arrVerDia
                        x.BackColor = Color.DodgerBlue
                        If x.Name.Contains("N3") Then
                            x.ForeColor = Color.DodgerBlue
                        End If
                    Next
                    ' The flag is set for this combination.
                    flagBingo = True
                End If

                ' Exactly four columns win whatever the other counts are. Columns and diagonals
                ' are painted, but rows are not.
                If verDia = 4 Then
                    For Each x As RichTextBox In arrVerDia
                        x.BackColor = Color.DodgerBlue
                        If x.Name.Contains("N3") Then
                            x.ForeColor = Color.DodgerBlue
                        End If
                    Next
                    ' Any counted diagonals are painted together with the columns.
                    For Each x As RichTextBox In arrDiag
                        x.BackColor = Color.DodgerBlue
                        If x.Name.Contains("N3") Then
                            x.ForeColor = Color.DodgerBlue
                        End If
                    Next
                    ' The flag is set for this combination.
                    flagBingo = True
                End If

                ' One row, one column and both diagonals make four lines, and every list is
                ' painted. For example, completing row 3 and column N together with both diagonals
                ' gives horz=1, verDia=1, diag=2.
                If horz = 1 And verDia = 1 And diag = 2 Then
                    For Each x As RichTextBox In arrHorz
                        x.BackColor = Color.DodgerBlue
                        If x.Name.Contains("N3") Then
                            x.ForeColor = Color.DodgerBlue
                        End If
                    Next
                    ' Both diagonals share N3, so arrDiag can hold that control twice. Painting it
                    ' twice leaves it the same.
                    For Each x As RichTextBox In arrDiag
                        x.BackColor = Color.DodgerBlue
                        If x.Name.Contains("N3") Then
                            x.ForeColor = Color.DodgerBlue
                        End If
                    Next
                    ' The single column's cells are painted, and N3 may be painted again here.
                    For Each x As RichTextBox In arrVerDia
                        x.BackColor = Color.DodgerBlue
                        If x.Name.Contains("N3") Then
                            x.ForeColor = Color.DodgerBlue
                        End If
                    Next
                    ' The flag is set for this combination.
                    flagBingo = True
                End If

                ' One row, two columns and one diagonal make four lines, and every list is
                ' painted.
                If horz = 1 And verDia = 2 And diag = 1 Then
                    For Each x As RichTextBox In arrHorz
                        x.BackColor = Color.DodgerBlue
                        If x.Name.Contains("N3") Then
                            x.ForeColor = Color.DodgerBlue
                        End If
                    Next
                    ' The diagonal's cells are painted together with the row.
                    For Each x As RichTextBox In arrDiag
                        x.BackColor = Color.DodgerBlue
                        If x.Name.Contains("N3") Then
                            x.ForeColor = Color.DodgerBlue
                        End If
                    Next
                    ' Both columns are painted.
                    For Each x As RichTextBox In arrVerDia
                        x.BackColor = Color.DodgerBlue
                        If x.Name.Contains("N3") Then
                            x.ForeColor = Color.DodgerBlue
                        End If
                    Next
                    ' The flag is set for this combination.
                    flagBingo = True
                End If

                ' Two rows, one column and one diagonal make four lines, and every list is
                ' painted.
                If horz = 2 And verDia = 1 And diag = 1 Then
                    For Each x As RichTextBox In arrHorz
                        x.BackColor = Color.DodgerBlue
                        If x.Name.Contains("N3") Then
                            x.ForeColor = Color.DodgerBlue
                        End If
                    Next
                    ' The diagonal's cells are painted together with the rows.
                    For Each x As RichTextBox In arrDiag
                        x.BackColor = Color.DodgerBlue
                        If x.Name.Contains("N3") Then
                            x.ForeColor = Color.DodgerBlue
                        End If
                    Next
                    ' The single column is painted.
                    For Each x As RichTextBox In arrVerDia
                        x.BackColor = Color.DodgerBlue
                        If x.Name.Contains("N3") Then
                            x.ForeColor = Color.DodgerBlue
                        End If
                    Next
                    ' The flag is set for this combination.
                    flagBingo = True
                End If

                ' Two rows plus both diagonals win whatever verDia is. All three lists are
                ' painted, so any counted columns turn DodgerBlue as well.
                If horz = 2 And diag = 2 Then
                    For Each x As RichTextBox In arrHorz
                        x.BackColor = Color.DodgerBlue
                        If x.Name.Contains("N3") Then
                            x.ForeColor = Color.DodgerBlue
                        End If
                    Next
                    ' Both diagonals are painted.
                    For Each x As RichTextBox In arrDiag
                        x.BackColor = Color.DodgerBlue
                        If x.Name.Contains("N3") Then
                            x.ForeColor = Color.DodgerBlue
                        End If
                    Next
                    ' Columns are painted here too, even though verDia is not part of this test.
                    For Each x As RichTextBox In arrVerDia
                        x.BackColor = Color.DodgerBlue
                        If x.Name.Contains("N3") Then
                            x.ForeColor = Color.DodgerBlue
                        End If
                    Next
                    ' The flag is set for this combination.
                    flagBingo = True
                End If

                ' Two columns plus both diagonals win whatever horz is. For example, horz=2,
                ' verDia=2, diag=2 fires this block, the block at 153 and the block at 289. Each
                ' sets the same colours, so the result is the same as painting once.
                If verDia = 2 And diag = 2 Then
                    For Each x As RichTextBox In arrHorz
                        x.BackColor = Color.DodgerBlue
                        If x.Name.Contains("N3") Then
                            x.ForeColor = Color.DodgerBlue
                        End If
                    Next
                    ' Both diagonals are painted.
                    For Each x As RichTextBox In arrDiag
                        x.BackColor = Color.DodgerBlue
                        If x.Name.Contains("N3") Then
                            x.ForeColor = Color.DodgerBlue
                        End If
                    Next
                    ' Both columns are painted. This is the last combination checked before the
                    ' loop moves on to the next card.
                    For Each x As RichTextBox In arrVerDia
                        x.BackColor = Color.DodgerBlue
                        If x.Name.Contains("N3") Then
                            x.ForeColor = Color.DodgerBlue
                        End If
                    Next
                    ' The flag is set for the last combination. The next card starts from zeroed
                    ' counts and empty lists.
                    flagBingo = True
                End If

            End If
        Next
    End Sub

End Class
