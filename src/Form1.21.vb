' Finds, on each registered card, lines whose five squares are all either Red or DodgerBlue with
' at least one still Red, counting them as newly completed. Columns and rows are scanned
' separately; both feed the shared twoLineArr list and a per-card counter. Only when one card
' reaches two such lines are its queued squares repainted DodgerBlue and flagBingo set, so lines
' already fully blue stay out of later counts.
Imports System.Threading.Thread

Partial Public Class Form1
    Inherits Form

#Region "Check for 2 lines Button"
    ''' <summary>
    ''' Checks each of the ten cards. A card with two or more newly completed lines has their
    ''' squares turned DodgerBlue and sets flagBingo. A control named "rtbCard" &amp; card &amp;
    ''' letter &amp; square must exist for every square looked up, or Find(...)(0) throws.
    ''' </summary>
    Private Sub TwoHardLine()
        ' Cards are numbered 1 to 10 and each is judged on its own, since the counter and
        ' twoLineArr are reset per card.
        For i As Integer = 1 To 10
            Dim counter As Integer = 0
            ' twoLineArr is a form-level list, so it is emptied here to keep squares from the
            ' previous card out of this card's repaint.
            twoLineArr.Clear()

            ' An unregistered card is skipped entirely, and its squares are never looked up.
            If Me.Controls.Find("lblRegisterCard" & i, True)(0).Text = "Card Registered" Then

                For Each item In bingoArr
                    ' A column already all DodgerBlue falls into the empty first branch and adds
                    ' nothing. When the column is N, its square 3 is named rtbCardiN3, so both
                    ' branches fail and that column is never counted. For example, B squares Red,
                    ' Blue, Blue, Red, Blue reach the ElseIf and count.
                    If Me.Controls.Find("rtbCard" & i & item & "1", True)(0).BackColor = Color.DodgerBlue And _
                  Me.Controls.Find("rtbCard" & i & item & "2", True)(0).BackColor = Color.DodgerBlue And _
                  Me.Controls.Find("rtbCard" & i & item & "3", True)(0).BackColor = Color.DodgerBlue And _
                  Me.Controls.Find("rtbCard" & i & item & "4", True)(0).BackColor = Color.DodgerBlue And _
                  Me.Controls.Find("rtbCard" & i & item & "5", True)(0).BackColor = Color.DodgerBlue And Not _
                  Me.Controls.Find("rtbCard" & i & item & "3", True)(0).Name.Contains("rtbCard" & i & "N3") Then

                    ElseIf (Me.Controls.Find("rtbCard" & i & item & "1", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & i & item & "1", True)(0).BackColor = Color.DodgerBlue) And _
                           (Me.Controls.Find("rtbCard" & i & item & "2", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & i & item & "2", True)(0).BackColor = Color.DodgerBlue) And _
                           (Me.Controls.Find("rtbCard" & i & item & "3", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & i & item & "3", True)(0).BackColor = Color.DodgerBlue) And _
                           (Me.Controls.Find("rtbCard" & i & item & "4", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & i & item & "4", True)(0).BackColor = Color.DodgerBlue) And _
                           (Me.Controls.Find("rtbCard" & i & item & "5", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & i & item & "5", True)(0).BackColor = Color.DodgerBlue) And Not _
                            Me.Controls.Find("rtbCard" & i & item & "3", True)(0).Name.Contains("rtbCard" & i & "N3") Then
                        ' All five squares are queued now but repainted only if the card later
                        ' reaches two lines.
                        twoLineArr.Add(Me.Controls.Find("rtbCard" & i & item & "1", True)(0))
                        twoLineArr.Add(Me.Controls.Find("rtbCard" & i & item & "2", True)(0))
                        twoLineArr.Add(Me.Controls.Find("rtbCard" & i & item & "3", True)(0))
                        twoLineArr.Add(Me.Controls.Find("rtbCard" & i & item & "4", True)(0))
                        twoLineArr.Add(Me.Controls.Find("rtbCard" & i & item & "5", True)(0))
                        ' counter holds the number of newly completed lines found on this card so
                        ' far, columns and rows together.
                        counter += 1
                    End If
                Next
                For index = 1 To 5
                    ' Same test as for columns, but across one row: the letters B, I, N, G, O with
                    ' a fixed index. When index is 3, the N square is N3, so row 3 is never
                    ' counted.
                    If Me.Controls.Find("rtbCard" & i & "B" & index, True)(0).BackColor = Color.DodgerBlue And _
                       Me.Controls.Find("rtbCard" & i & "I" & index, True)(0).BackColor = Color.DodgerBlue And _
                       Me.Controls.Find("rtbCard" & i & "N" & index, True)(0).BackColor = Color.DodgerBlue And _
                       Me.Controls.Find("rtbCard" & i & "G" & index, True)(0).BackColor = Color.DodgerBlue And _
                       Me.Controls.Find("rtbCard" & i & "O" & index, True)(0).BackColor = Color.DodgerBlue And Not _
                       Me.Controls.Find("rtbCard" & i & "N" & index, True)(0).Name.Contains("rtbCard" & i & "N3") Then

                    ElseIf (Me.Controls.Find("rtbCard" & i & "B" & index, True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & i & "B" & index, True)(0).BackColor = Color.DodgerBlue) And _
                           (Me.Controls.Find("rtbCard" & i & "I" & index, True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & i & "I" & index, True)(0).BackColor = Color.DodgerBlue) And _
                           (Me.Controls.Find("rtbCard" & i & "N" & index, True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & i & "N" & index, True)(0).BackColor = Color.DodgerBlue) And _
                           (Me.Controls.Find("rtbCard" & i & "G" & index, True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & i & "G" & index, True)(0).BackColor = Color.DodgerBlue) And _
                           (Me.Controls.Find("rtbCard" & i & "O" & index, True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & i & "O" & index, True)(0).BackColor = Color.DodgerBlue) And Not _
                           Me.Controls.Find("rtbCard" & i & "N" & index, True)(0).Name.Contains("rtbCard" & i & "N3") Then
                        ' A square shared with an already queued column is added again; repainting
                        ' it twice is harmless.
                        twoLineArr.Add(Me.Controls.Find("rtbCard" & i & "B" & index, True)(0))
                        twoLineArr.Add(Me.Controls.Find("rtbCard" & i & "I" & index, True)(0))
                        twoLineArr.Add(Me.Controls.Find("rtbCard" & i & "N" & index, True)(0))
                        twoLineArr.Add(Me.Controls.Find("rtbCard" & i & "G" & index, True)(0))
                        twoLineArr.Add(Me.Controls.Find("rtbCard" & i & "O" & index, True)(0))
                        counter += 1
                    End If
                Next

                ' Two or more lines are required, so a card with three is marked as well. A
                ' line down plus a line across queues 10 squares, with the square they share
                ' appearing twice.
                If counter >= 2 Then
                    ' Each queued entry is cast to RichTextBox, so any other control type found
                    ' under these names would throw here.
                    For Each item As RichTextBox In twoLineArr
                        item.BackColor = Color.DodgerBlue
                    Next
                    ' flagBingo is only ever set to True in this method; nothing here resets it.
                    flagBingo = True
                    ' Clearing here has the same effect as the clear at the top of the next
                    ' iteration.
                    twoLineArr.Clear()
                    counter = 0
                End If
            End If
        Next
    End Sub
#End Region
End Class
