' Checks the ten bingo cards on the form for three win patterns and marks any card that fits. Each
' check walks cards 1 to 10, skips a card unless its lblRegisterCard label reads "Card
' Registered", and reads cell state from the BackColor of RichTextBoxes named "rtbCard" + card
' number + column letter + row 1–5. Red and DodgerBlue both count as marked. A winning card has
' its cells repainted DodgerBlue and its N3 text hidden by matching ForeColor, then the form field
' flagBingo or flagJackpot is set to True. These methods only ever set the flags, never reset
' them. Controls are looked up by name on every call, so each label and cell must exist or
' Find(...)(0) throws.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form


#Region "7. Changing the Line Pattern"
#Region "/3 Patterns (/4 Lines)"
#Region "|"
    ''' <summary>
    ''' Wins when exactly four columns of a card are fully marked but not already all DodgerBlue.
    ''' For example, if B, I, G and O each hold five Red or DodgerBlue cells and N does not, intCntr
    ''' reaches 4 and those 20 boxes are painted. If N is also fully marked, intCntr becomes 5 and
    ''' nothing is painted for that card.
    ''' </summary>
    Private Sub FourVerticalLinesJackpot()
        Dim intCard As Integer = 1

        Do While intCard <= 10
            ' Find returns an empty array when no control has that name, so indexing (0) would
            ' throw; labels lblRegisterCard1 to lblRegisterCard10 must exist.
            If Me.Controls.Find("lblRegisterCard" + intCard.ToString, True)(0).Text = "Card Registered" Then
                Dim intCntr As Integer = 0
                ' Created fresh for each card so boxes from one card's qualifying columns never
                ' mix with another's; at a win it holds five boxes for each of the four columns.
                Dim arrayOfColored As New ArrayList
                ' The empty Then branch skips a column whose five cells are already all
                ' DodgerBlue, so a column painted by an earlier win does not count toward the
                ' four.
                If Me.Controls.Find("rtbCard" + intCard.ToString + "B1", True)(0).BackColor = Color.DodgerBlue And
            Me.Controls.Find("rtbCard" + intCard.ToString + "B2", True)(0).BackColor = Color.DodgerBlue And
            Me.Controls.Find("rtbCard" + intCard.ToString + "B3", True)(0).BackColor = Color.DodgerBlue And
            Me.Controls.Find("rtbCard" + intCard.ToString + "B4", True)(0).BackColor = Color.DodgerBlue And
            Me.Controls.Find("rtbCard" + intCard.ToString + "B5", True)(0).BackColor = Color.DodgerBlue Then
                Else
                    ' VB's And and Or do not short-circuit, so all ten lookups in this condition
                    ' run even after one cell fails.
                    If (Me.Controls.Find("rtbCard" + intCard.ToString + "B1", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" + intCard.ToString + "B1", True)(0).BackColor = Color.DodgerBlue) And
            (Me.Controls.Find("rtbCard" + intCard.ToString + "B2", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" + intCard.ToString + "B2", True)(0).BackColor = Color.DodgerBlue) And
            (Me.Controls.Find("rtbCard" + intCard.ToString + "B3", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" + intCard.ToString + "B3", True)(0).BackColor = Color.DodgerBlue) And
            (Me.Controls.Find("rtbCard" + intCard.ToString + "B4", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" + intCard.ToString + "B4", True)(0).BackColor = Color.DodgerBlue) And
            (Me.Controls.Find("rtbCard" + intCard.ToString + "B5", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" + intCard.ToString + "B5", True)(0).BackColor = Color.DodgerBlue) Then
                        intCntr += 1
                        ' Adds the column's boxes in row order 1 to 5; only columns that passed
                        ' the test above are collected.
                        For intCntrCran = 1 To 5
                            arrayOfColored.Add(Me.Controls.Find("rtbCard" + intCard.ToString + "B" + intCntrCran.ToString, True)(0))
                        Next
                    End If
                End If
                'It Checks I Column
                If Me.Controls.Find("rtbCard" + intCard.ToString + "I1", True)(0).BackColor = Color.DodgerBlue And
            Me.Controls.Find("rtbCard" + intCard.ToString + "I2", True)(0).BackColor = Color.DodgerBlue And
            Me.Controls.Find("rtbCard" + intCard.ToString + "I3", True)(0).BackColor = Color.DodgerBlue And
            Me.Controls.Find("rtbCard" + intCard.ToString + "I4", True)(0).BackColor = Color.DodgerBlue And
            Me.Controls.Find("rtbCard" + intCard.ToString + "I5", True)(0).BackColor = Color.DodgerBlue Then
                Else
                    If (Me.Controls.Find("rtbCard" + intCard.ToString + "I1", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" + intCard.ToString + "I1", True)(0).BackColor = Color.DodgerBlue) And
            (Me.Controls.Find("rtbCard" + intCard.ToString + "I2", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" + intCard.ToString + "I2", True)(0).BackColor = Color.DodgerBlue) And
            (Me.Controls.Find("rtbCard" + intCard.ToString + "I3", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" + intCard.ToString + "I3", True)(0).BackColor = Color.DodgerBlue) And
            (Me.Controls.Find("rtbCard" + intCard.ToString + "I4", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" + intCard.ToString + "I4", True)(0).BackColor = Color.DodgerBlue) And
            (Me.Controls.Find("rtbCard" + intCard.ToString + "I5", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" + intCard.ToString + "I5", True)(0).BackColor = Color.DodgerBlue) Then
                        intCntr += 1
                        ' Same collection step as for B, applied to column I.
                        For intCntrCran = 1 To 5
                            arrayOfColored.Add(Me.Controls.Find("rtbCard" + intCard.ToString + "I" + intCntrCran.ToString, True)(0))
                        Next
                    End If
                End If
                'It Checks N Column
                If Me.Controls.Find("rtbCard" + intCard.ToString + "N1", True)(0).BackColor = Color.DodgerBlue And
            Me.Controls.Find("rtbCard" + intCard.ToString + "N2", True)(0).BackColor = Color.DodgerBlue And
            Me.Controls.Find("rtbCard" + intCard.ToString + "N3", True)(0).BackColor = Color.DodgerBlue And
            Me.Controls.Find("rtbCard" + intCard.ToString + "N4", True)(0).BackColor = Color.DodgerBlue And
            Me.Controls.Find("rtbCard" + intCard.ToString + "N5", True)(0).BackColor = Color.DodgerBlue Then
                Else
                    If (Me.Controls.Find("rtbCard" + intCard.ToString + "N1", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" + intCard.ToString + "N1", True)(0).BackColor = Color.DodgerBlue) And
            (Me.Controls.Find("rtbCard" + intCard.ToString + "N2", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" + intCard.ToString + "N2", True)(0).BackColor = Color.DodgerBlue) And
            (Me.Controls.Find("rtbCard" + intCard.ToString + "N3", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" + intCard.ToString + "N3", True)(0).BackColor = Color.DodgerBlue) And
            (Me.Controls.Find("rtbCard" + intCard.ToString + "N4", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" + intCard.ToString + "N4", True)(0).BackColor = Color.DodgerBlue) And
            (Me.Controls.Find("rtbCard" + intCard.ToString + "N5", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" + intCard.ToString + "N5", True)(0).BackColor = Color.DodgerBlue) Then
                        intCntr += 1
                        ' Same collection step, applied to column N, which holds the N3 cell
                        ' handled after the count.
                        For intCntrCran = 1 To 5
                            arrayOfColored.Add(Me.Controls.Find("rtbCard" + intCard.ToString + "N" + intCntrCran.ToString, True)(0))
                        Next
                    End If
                End If
                'It Checks G Column
                If Me.Controls.Find("rtbCard" + intCard.ToString + "G1", True)(0).BackColor = Color.DodgerBlue And
            Me.Controls.Find("rtbCard" + intCard.ToString + "G2", True)(0).BackColor = Color.DodgerBlue And
            Me.Controls.Find("rtbCard" + intCard.ToString + "G3", True)(0).BackColor = Color.DodgerBlue And
            Me.Controls.Find("rtbCard" + intCard.ToString + "G4", True)(0).BackColor = Color.DodgerBlue And
            Me.Controls.Find("rtbCard" + intCard.ToString + "G5", True)(0).BackColor = Color.DodgerBlue Then
                Else
                    If (Me.Controls.Find("rtbCard" + intCard.ToString + "G1", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" + intCard.ToString + "G1", True)(0).BackColor = Color.DodgerBlue) And
            (Me.Controls.Find("rtbCard" + intCard.ToString + "G2", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" + intCard.ToString + "G2", True)(0).BackColor = Color.DodgerBlue) And
            (Me.Controls.Find("rtbCard" + intCard.ToString + "G3", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" + intCard.ToString + "G3", True)(0).BackColor = Color.DodgerBlue) And
            (Me.Controls.Find("rtbCard" + intCard.ToString + "G4", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" + intCard.ToString + "G4", True)(0).BackColor = Color.DodgerBlue) And
            (Me.Controls.Find("rtbCard" + intCard.ToString + "G5", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" + intCard.ToString + "G5", True)(0).BackColor = Color.DodgerBlue) Then
                        intCntr += 1
                        ' Same collection step, applied to column G.
                        For intCntrCran = 1 To 5
                            arrayOfColored.Add(Me.Controls.Find("rtbCard" + intCard.ToString + "G" + intCntrCran.ToString, True)(0))
                        Next
                    End If
                End If
                'It Checks O Column
                If Me.Controls.Find("rtbCard" + intCard.ToString + "O1", True)(0).BackColor = Color.DodgerBlue And
            Me.Controls.Find("rtbCard" + intCard.ToString + "O2", True)(0).BackColor = Color.DodgerBlue And
            Me.Controls.Find("rtbCard" + intCard.ToString + "O3", True)(0).BackColor = Color.DodgerBlue And
            Me.Controls.Find("rtbCard" + intCard.ToString + "O4", True)(0).BackColor = Color.DodgerBlue And
            Me.Controls.Find("rtbCard" + intCard.ToString + "O5", True)(0).BackColor = Color.DodgerBlue Then
                Else
                    If (Me.Controls.Find("rtbCard" + intCard.ToString + "O1", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" + intCard.ToString + "O1", True)(0).BackColor = Color.DodgerBlue) And
            (Me.Controls.Find("rtbCard" + intCard.ToString + "O2", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" + intCard.ToString + "O2", True)(0).BackColor = Color.DodgerBlue) And
            (Me.Controls.Find("rtbCard" + intCard.ToString + "O3", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" + intCard.ToString + "O3", True)(0).BackColor = Color.DodgerBlue) And
            (Me.Controls.Find("rtbCard" + intCard.ToString + "O4", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" + intCard.ToString + "O4", True)(0).BackColor = Color.DodgerBlue) And
            (Me.Controls.Find("rtbCard" + intCard.ToString + "O5", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" + intCard.ToString + "O5", True)(0).BackColor = Color.DodgerBlue) Then
                        intCntr += 1
                        ' Same collection step, applied to column O.
                        For intCntrCran = 1 To 5
                            arrayOfColored.Add(Me.Controls.Find("rtbCard" + intCard.ToString + "O" + intCntrCran.ToString, True)(0))
                        Next
                    End If
                End If
                ' Equality, not at least, so three or five qualifying columns leave the card
                ' unpainted.
                If intCntr = 4 Then
                    ' Typing the loop variable as RichTextBox casts each collected control; a
                    ' control of another type with a matching name would throw
                    ' InvalidCastException here.
                    For Each rtbColored As RichTextBox In arrayOfColored
                        rtbColored.BackColor = Color.DodgerBlue
                        ' N3's text is hidden by making ForeColor equal BackColor, and only when
                        ' column N is one of the four collected columns.
                        If rtbColored.Name.Contains("N3") Then
                            rtbColored.ForeColor = Color.DodgerBlue
                        End If
                    Next
                    ' The loop keeps going after a win, so later registered cards are checked and
                    ' may also be painted.
                    flagJackpot = True
                End If
            End If
            ' Sits outside the registration If so unregistered cards still advance the loop;
            ' moving it inside would loop forever on the first unregistered card.
            intCard += 1
        Loop
    End Sub
#End Region
#End Region
#Region "/13 Patterns"
    ''' <summary>
    ''' Counts marked cells over every entry of bingoArr and rows 1–5, and wins only when that count
    ''' is exactly 13. Cells left DodgerBlue by an earlier win are counted too. With 13 marked cells
    ''' the card is painted and flagBingo is set; with 12 or 14 nothing happens.
    ''' </summary>
    Private Sub BakersDozen()
        Dim intCard As Integer = 1

        ' Checks every card even after one wins, so several cards can be painted in one call.
        Do While intCard <= 10
            'It Checks if the card is registered by its labels 
            If Me.Controls.Find("lblRegisterCard" + intCard.ToString, True)(0).Text = "Card Registered" Then
                Dim intCntr As Integer = 0

                'Checks if the number is red or dodgerblue at b i n g o 
                For Each str As Object In bingoArr
                    For intCntrCran = 1 To 5
                        ' Or does not short-circuit, so each cell is looked up twice here.
                        If Me.Controls.Find("rtbCard" + intCard.ToString & str & intCntrCran.ToString, True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" + intCard.ToString & str & intCntrCran.ToString, True)(0).BackColor = Color.DodgerBlue Then
                            intCntr += 1
                        End If
                    Next
                Next
                'Call the cells that are red to paint it DodgerBlue
                If intCntr = 13 Then
                    'Change the background color for b i n g o 
                    For Each str1 As Object In bingoArr
                        For intCntrCran = 1 To 5
                            ' Only Red cells are repainted; cells already DodgerBlue keep their
                            ' color and unmarked cells are left as they are.
                            If Me.Controls.Find("rtbCard" + intCard.ToString & str1 & intCntrCran.ToString, True)(0).BackColor = Color.Red Then
                                Me.Controls.Find("rtbCard" + intCard.ToString & str1 & intCntrCran.ToString, True)(0).BackColor = Color.DodgerBlue
                            End If
                        Next
                    Next
                    'FREE CELL
                    Me.Controls.Find("rtbCard" + intCard.ToString + "N3", True)(0).BackColor = Color.DodgerBlue
                    ' N3 is painted DodgerBlue whether or not it was marked, and setting ForeColor
                    ' to the same color hides its text.
                    Me.Controls.Find("rtbCard" + intCard.ToString + "N3", True)(0).ForeColor = Color.DodgerBlue
                    ' This is the only line that differs from BakersDozenJackpot, which sets
                    ' flagJackpot instead.
                    flagBingo = True
                End If
            End If
            ' Outside the registration If for the same reason as in FourVerticalLinesJackpot:
            ' otherwise an unregistered card would stop the loop from advancing.
            intCard += 1
        Loop
    End Sub

    ''' <summary>
    ''' Same 13-cell count and repaint as BakersDozen; the only difference is that a win sets
    ''' flagJackpot rather than flagBingo.
    ''' </summary>
    Private Sub BakersDozenJackpot()
        Dim intCard As Integer = 1

        Do While intCard <= 10
            'It Checks if the card is registered by its labels 
            If Me.Controls.Find("lblRegisterCard" + intCard.ToString, True)(0).Text = "Card Registered" Then
                Dim intCntr As Integer = 0

                'Checks if the number is red or dodgerblue at b i n g o 
                For Each str As Object In bingoArr
                    For intCntrCran = 1 To 5
                        ' Cells already DodgerBlue from a previous pattern count as marked, so an
                        ' earlier win adds to this total.
                        If Me.Controls.Find("rtbCard" + intCard.ToString & str & intCntrCran.ToString, True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" + intCard.ToString & str & intCntrCran.ToString, True)(0).BackColor = Color.DodgerBlue Then
                            intCntr += 1
                        End If
                    Next
                Next
                'Call the cells that are red to paint it DodgerBlue
                If intCntr = 13 Then
                    'Change the background color for b i n g o 
                    For Each str1 As Object In bingoArr
                        For intCntrCran = 1 To 5
                            If Me.Controls.Find("rtbCard" + intCard.ToString & str1 & intCntrCran.ToString, True)(0).BackColor = Color.Red Then
                                ' Only Red cells change color here; unmarked cells stay as they
                                ' are even on a winning card.
                                Me.Controls.Find("rtbCard" + intCard.ToString & str1 & intCntrCran.ToString, True)(0).BackColor = Color.DodgerBlue
                            End If
                        Next
                    Next
                    'FREE CELL
                    Me.Controls.Find("rtbCard" + intCard.ToString + "N3", True)(0).BackColor = Color.DodgerBlue
                    ' Hides N3's text on every winning card, whatever N3's color was before.
                    Me.Controls.Find("rtbCard" + intCard.ToString + "N3", True)(0).ForeColor = Color.DodgerBlue
                    ' Set inside the card loop, so it stays True after the loop even if later
                    ' cards do not win.
                    flagJackpot = True
                End If
            End If
            intCard += 1
        Loop
    End Sub

    ''' <summary>
    ''' Same flow as BakersDozen with a threshold of 25 marked cells. With five entries in bingoArr,
    ''' five rows each gives 25 cells, so every cell of the card must be Red or DodgerBlue for a
    ''' win.
    ''' </summary>
    Private Sub BlackOut()
        Dim intCard As Integer = 1

        Do While intCard <= 10
            'It Checks if the card is registered by its labels 
            If Me.Controls.Find("lblRegisterCard" + intCard.ToString, True)(0).Text = "Card Registered" Then
                Dim intCntr As Integer = 0

                'Checks if the number is red or dodgerblue at b i n g o 
                For Each str As Object In bingoArr
                    For intCntrCran = 1 To 5
                        ' An unmarked N3 leaves the count at 24 at most, so the centre cell must
                        ' already be Red or DodgerBlue for the card to win.
                        If Me.Controls.Find("rtbCard" + intCard.ToString & str & intCntrCran.ToString, True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" + intCard.ToString & str & intCntrCran.ToString, True)(0).BackColor = Color.DodgerBlue Then
                            intCntr += 1
                        End If
                    Next
                Next
                'Call the cells that are red to paint it dodgerblue
                If intCntr = 25 Then
                    'Change the background color for b i n g o 
                    For Each str1 As Object In bingoArr
                        For intCntrCran = 1 To 5
                            If Me.Controls.Find("rtbCard" + intCard.ToString & str1 & intCntrCran.ToString, True)(0).BackColor = Color.Red Then
                                ' On a winning card every cell is already Red or DodgerBlue, so
                                ' after this step the whole card is DodgerBlue.
                                Me.Controls.Find("rtbCard" + intCard.ToString & str1 & intCntrCran.ToString, True)(0).BackColor = Color.DodgerBlue
                            End If
                        Next
                    Next
                    'FREE CELL
                    Me.Controls.Find("rtbCard" + intCard.ToString + "N3", True)(0).BackColor = Color.DodgerBlue
                    ' Hides the N3 text the same way as the other patterns.
                    Me.Controls.Find("rtbCard" + intCard.ToString + "N3", True)(0).ForeColor = Color.DodgerBlue
                    ' Sets flagBingo, the same flag BakersDozen sets, so code that reads the flag
                    ' alone cannot tell which of the two patterns won.
                    flagBingo = True
                End If
            End If
            ' Advances to the next card whether or not this one was registered or won.
            intCard += 1
        Loop
    End Sub

#End Region
#End Region
End Class
