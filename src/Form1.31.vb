' Scans ten bingo cards and declares a win when a registered card has exactly three qualifying
' horizontal rows. Every card label and cell is looked up by name at run time through
' Controls.Find. The names are built from the card number, a column name from bingoArr and a row
' digit, so the form must contain each such control. A row qualifies when each of its cells is Red
' or DodgerBlue but not all are DodgerBlue. On a three-row win its cells are repainted DodgerBlue
' and the shared flagBingo field is set, so rows this method has already painted are not counted
' again on a later call.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form
    '===========================================bingo=================================================


    Private Sub ThreeHorizontalLines()
        Dim cardIndex As Integer = 1 ' initialize where we should start
        ' Do ... Loop Until tests at the bottom, so the body runs for cards 1 through 10 with no
        ' empty-range case.
        Do
            ' to check if the current card that we are checking is this card is registered
            ' because the check button make it as not registered
            If Me.Controls.Find("lblRegisterCard" & cardIndex, True)(0).Text <> "Card Registered" Then

            Else
                ' declare the variable 
                Dim numberOfHorizontalLines As Integer = 0 ' the count if bing happend 
                ' Receives one cell per column name in bingoArr for each qualifying row, so on a
                ' win it holds the cells of exactly three rows and nothing else.
                Dim arrListOfRichTextBoxesOnBingo As New ArrayList 'declare another arraylist



                numberOfHorizontalLines = 0
                arrListOfRichTextBoxesOnBingo = New ArrayList()


                ' checking all possibles of 3 bingo cases 

                If Me.Controls.Find("rtbCard" & cardIndex & "B1", True)(0).BackColor = Color.DodgerBlue And _
                    Me.Controls.Find("rtbCard" & cardIndex & "I1", True)(0).BackColor = Color.DodgerBlue And _
                    Me.Controls.Find("rtbCard" & cardIndex & "N1", True)(0).BackColor = Color.DodgerBlue And _
                    Me.Controls.Find("rtbCard" & cardIndex & "G1", True)(0).BackColor = Color.DodgerBlue And _
                    Me.Controls.Find("rtbCard" & cardIndex & "O1", True)(0).BackColor = Color.DodgerBlue Then

                ElseIf ( _
                    Me.Controls.Find("rtbCard" & cardIndex & "B1", True)(0).BackColor = Color.Red Or _
                    Me.Controls.Find("rtbCard" & cardIndex & "B1", True)(0).BackColor = Color.DodgerBlue) And _
                    (Me.Controls.Find("rtbCard" & cardIndex & "I1", True)(0).BackColor = Color.Red Or _
                    Me.Controls.Find("rtbCard" & cardIndex & "I1", True)(0).BackColor = Color.DodgerBlue) And _
                    (Me.Controls.Find("rtbCard" & cardIndex & "N1", True)(0).BackColor = Color.Red Or _
                    Me.Controls.Find("rtbCard" & cardIndex & "N1", True)(0).BackColor = Color.DodgerBlue) And _
                    (Me.Controls.Find("rtbCard" & cardIndex & "G1", True)(0).BackColor = Color.Red Or _
                    Me.Controls.Find("rtbCard" & cardIndex & "G1", True)(0).BackColor = Color.DodgerBlue) _
                    And (Me.Controls.Find("rtbCard" & cardIndex & "O1", True)(0).BackColor = Color.Red Or _
                    Me.Controls.Find("rtbCard" & cardIndex & "O1", True)(0).BackColor = Color.DodgerBlue) Then

                    ' Reached only when every cell of row 1 is Red or DodgerBlue and at least one
                    ' is Red, because the all-DodgerBlue case is caught by the empty If branch
                    ' above. VB's And and Or do not short-circuit, so every lookup in both
                    ' conditions runs even once the result is known.
                    numberOfHorizontalLines = numberOfHorizontalLines + 1

                    ' Rebuilds each cell name from the column name and the row digit; if bingoArr
                    ' holds "B", card 2 gives "rtbCard2B1".
                    For Each col As String In bingoArr

                        ' Find with True searches nested containers too, and indexing (0) takes
                        ' the first match; if no control has that name the empty array makes this
                        ' throw IndexOutOfRangeException.
                        arrListOfRichTextBoxesOnBingo.Add( _
                        Me.Controls.Find("rtbCard" & cardIndex & col & "1", True)(0))
                    Next
                End If


                ' Each row is judged on its own, so the three counted rows need not be adjacent; a
                ' fully DodgerBlue row is skipped without adding to the count.
                If Me.Controls.Find("rtbCard" & cardIndex & "B2", True)(0).BackColor = Color.DodgerBlue And _
          Me.Controls.Find("rtbCard" & cardIndex & "I2", True)(0).BackColor = Color.DodgerBlue And _
          Me.Controls.Find("rtbCard" & cardIndex & "N2", True)(0).BackColor = Color.DodgerBlue And _
          Me.Controls.Find("rtbCard" & cardIndex & "G2", True)(0).BackColor = Color.DodgerBlue And _
          Me.Controls.Find("rtbCard" & cardIndex & "O2", True)(0).BackColor = Color.DodgerBlue Then

                ElseIf ( _
          Me.Controls.Find("rtbCard" & cardIndex & "B2", True)(0).BackColor = Color.Red Or _
          Me.Controls.Find("rtbCard" & cardIndex & "B2", True)(0).BackColor = Color.DodgerBlue) And _
          (Me.Controls.Find("rtbCard" & cardIndex & "I2", True)(0).BackColor = Color.Red Or _
          Me.Controls.Find("rtbCard" & cardIndex & "I2", True)(0).BackColor = Color.DodgerBlue) And _
          (Me.Controls.Find("rtbCard" & cardIndex & "N2", True)(0).BackColor = Color.Red Or _
          Me.Controls.Find("rtbCard" & cardIndex & "N2", True)(0).BackColor = Color.DodgerBlue) And _
          (Me.Controls.Find("rtbCard" & cardIndex & "G2", True)(0).BackColor = Color.Red Or _
          Me.Controls.Find("rtbCard" & cardIndex & "G2", True)(0).BackColor = Color.DodgerBlue) _
          And (Me.Controls.Find("rtbCard" & cardIndex & "O2", True)(0).BackColor = Color.Red Or _
          Me.Controls.Find("rtbCard" & cardIndex & "O2", True)(0).BackColor = Color.DodgerBlue) Then

                    ' Same counting step as row 1; the total can reach at most five since there
                    ' are five row checks.
                    numberOfHorizontalLines = numberOfHorizontalLines + 1


                    For Each col As String In bingoArr
                        arrListOfRichTextBoxesOnBingo.Add( _
                        Me.Controls.Find("rtbCard" & cardIndex & col & "2", True)(0))
                    Next
                End If


                If Me.Controls.Find("rtbCard" & cardIndex & "B3", True)(0).BackColor = Color.DodgerBlue And _
          Me.Controls.Find("rtbCard" & cardIndex & "I3", True)(0).BackColor = Color.DodgerBlue And _
          Me.Controls.Find("rtbCard" & cardIndex & "N3", True)(0).BackColor = Color.DodgerBlue And _
          Me.Controls.Find("rtbCard" & cardIndex & "G3", True)(0).BackColor = Color.DodgerBlue And _
          Me.Controls.Find("rtbCard" & cardIndex & "O3", True)(0).BackColor = Color.DodgerBlue Then

                ElseIf ( _
          Me.Controls.Find("rtbCard" & cardIndex & "B3", True)(0).BackColor = Color.Red Or _
          Me.Controls.Find("rtbCard" & cardIndex & "B3", True)(0).BackColor = Color.DodgerBlue) And _
          (Me.Controls.Find("rtbCard" & cardIndex & "I3", True)(0).BackColor = Color.Red Or _
          Me.Controls.Find("rtbCard" & cardIndex & "I3", True)(0).BackColor = Color.DodgerBlue) And _
          (Me.Controls.Find("rtbCard" & cardIndex & "N3", True)(0).BackColor = Color.Red Or _
          Me.Controls.Find("rtbCard" & cardIndex & "N3", True)(0).BackColor = Color.DodgerBlue) And _
          (Me.Controls.Find("rtbCard" & cardIndex & "G3", True)(0).BackColor = Color.Red Or _
          Me.Controls.Find("rtbCard" & cardIndex & "G3", True)(0).BackColor = Color.DodgerBlue) _
          And (Me.Controls.Find("rtbCard" & cardIndex & "O3", True)(0).BackColor = Color.Red Or _
          Me.Controls.Find("rtbCard" & cardIndex & "O3", True)(0).BackColor = Color.DodgerBlue) Then

                    ' Row 3 contains the N3 cell whose colors are changed after a win.
                    numberOfHorizontalLines = numberOfHorizontalLines + 1

                    For Each col As String In bingoArr
                        arrListOfRichTextBoxesOnBingo.Add( _
                        Me.Controls.Find("rtbCard" & cardIndex & col & "3", True)(0))
                    Next
                End If

                If Me.Controls.Find("rtbCard" & cardIndex & "B4", True)(0).BackColor = Color.DodgerBlue And _
          Me.Controls.Find("rtbCard" & cardIndex & "I4", True)(0).BackColor = Color.DodgerBlue And _
          Me.Controls.Find("rtbCard" & cardIndex & "N4", True)(0).BackColor = Color.DodgerBlue And _
          Me.Controls.Find("rtbCard" & cardIndex & "G4", True)(0).BackColor = Color.DodgerBlue And _
          Me.Controls.Find("rtbCard" & cardIndex & "O4", True)(0).BackColor = Color.DodgerBlue Then

                ElseIf ( _
          Me.Controls.Find("rtbCard" & cardIndex & "B4", True)(0).BackColor = Color.Red Or _
          Me.Controls.Find("rtbCard" & cardIndex & "B4", True)(0).BackColor = Color.DodgerBlue) And _
          (Me.Controls.Find("rtbCard" & cardIndex & "I4", True)(0).BackColor = Color.Red Or _
          Me.Controls.Find("rtbCard" & cardIndex & "I4", True)(0).BackColor = Color.DodgerBlue) And _
          (Me.Controls.Find("rtbCard" & cardIndex & "N4", True)(0).BackColor = Color.Red Or _
          Me.Controls.Find("rtbCard" & cardIndex & "N4", True)(0).BackColor = Color.DodgerBlue) And _
          (Me.Controls.Find("rtbCard" & cardIndex & "G4", True)(0).BackColor = Color.Red Or _
          Me.Controls.Find("rtbCard" & cardIndex & "G4", True)(0).BackColor = Color.DodgerBlue) _
          And (Me.Controls.Find("rtbCard" & cardIndex & "O4", True)(0).BackColor = Color.Red Or _
          Me.Controls.Find("rtbCard" & cardIndex & "O4", True)(0).BackColor = Color.DodgerBlue) Then

                    ' Row 4 counts only under the same Red-or-DodgerBlue rule; any other cell
                    ' color leaves the row out.
                    numberOfHorizontalLines = numberOfHorizontalLines + 1

                    For Each col As String In bingoArr
                        arrListOfRichTextBoxesOnBingo.Add( _
                        Me.Controls.Find("rtbCard" & cardIndex & col & "4", True)(0))
                    Next
                End If


                If Me.Controls.Find("rtbCard" & cardIndex & "B5", True)(0).BackColor = Color.DodgerBlue And _
          Me.Controls.Find("rtbCard" & cardIndex & "I5", True)(0).BackColor = Color.DodgerBlue And _
          Me.Controls.Find("rtbCard" & cardIndex & "N5", True)(0).BackColor = Color.DodgerBlue And _
          Me.Controls.Find("rtbCard" & cardIndex & "G5", True)(0).BackColor = Color.DodgerBlue And _
          Me.Controls.Find("rtbCard" & cardIndex & "O5", True)(0).BackColor = Color.DodgerBlue Then

                ElseIf ( _
          Me.Controls.Find("rtbCard" & cardIndex & "B5", True)(0).BackColor = Color.Red Or _
          Me.Controls.Find("rtbCard" & cardIndex & "B5", True)(0).BackColor = Color.DodgerBlue) And _
          (Me.Controls.Find("rtbCard" & cardIndex & "I5", True)(0).BackColor = Color.Red Or _
          Me.Controls.Find("rtbCard" & cardIndex & "I5", True)(0).BackColor = Color.DodgerBlue) And _
          (Me.Controls.Find("rtbCard" & cardIndex & "N5", True)(0).BackColor = Color.Red Or _
          Me.Controls.Find("rtbCard" & cardIndex & "N5", True)(0).BackColor = Color.DodgerBlue) And _
          (Me.Controls.Find("rtbCard" & cardIndex & "G5", True)(0).BackColor = Color.Red Or _
          Me.Controls.Find("rtbCard" & cardIndex & "G5", True)(0).BackColor = Color.DodgerBlue) _
          And (Me.Controls.Find("rtbCard" & cardIndex & "O5", True)(0).BackColor = Color.Red Or _
          Me.Controls.Find("rtbCard" & cardIndex & "O5", True)(0).BackColor = Color.DodgerBlue) Then

                    ' After this last row the count is final for the card and is tested below.
                    numberOfHorizontalLines = numberOfHorizontalLines + 1


                    ' Collection order follows the rows, then bingoArr within each row, though the
                    ' repaint below does not depend on that order.
                    For Each col As String In bingoArr
                        arrListOfRichTextBoxesOnBingo.Add( _
                        Me.Controls.Find("rtbCard" & cardIndex & col & "5", True)(0))
                    Next
                End If

                ' Only an exact count of three wins. Example: rows 1, 2 and 4 mix Red and
                ' DodgerBlue, row 3 is all DodgerBlue and row 5 has another color. That gives a
                ' count of 3 and 15 cells repainted, if bingoArr has five entries. Had row 5 also
                ' qualified, the count would be 4, nothing would be painted and the flag would
                ' stay as it was.
                If numberOfHorizontalLines = 3 Then
                    ' The loop variable is typed RichTextBox, so each collected control is cast on
                    ' the way out; a control of another type under one of these names would throw
                    ' InvalidCastException.
                    For Each rtb As RichTextBox In arrListOfRichTextBoxesOnBingo

                        ' Painting the whole row DodgerBlue makes it match the empty first branch
                        ' on the next call, which keeps an already-won row from being counted
                        ' again.
                        rtb.BackColor = Color.DodgerBlue
                        ' The name test is a plain substring match, so it picks out the column-N,
                        ' row-3 cell of whichever card is being processed.
                        If rtb.Name.Contains("N3") Then
                            ' Setting ForeColor to the same color as BackColor makes that cell's
                            ' text blend into its background.
                            rtb.ForeColor = Color.DodgerBlue
                        End If
                    Next
                    ' Only ever set to True here; nothing in this method clears it, so it stays
                    ' set for the remaining cards and later calls.
                    flagBingo = True

                End If
            End If
            ' Moves to the next card whether or not this one was registered or won; after card 10
            ' the index becomes 11 and the loop ends.
            cardIndex = cardIndex + 1
        Loop Until cardIndex > 10 ' loop until 10 cards

    End Sub
    '========================================================================================
End Class
