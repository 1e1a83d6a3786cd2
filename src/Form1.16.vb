' Scans up to ten registered bingo cards for a newly completed straight line and marks it. A cell
' counts as hit when its BackColor is Red or DodgerBlue. A completed column or row is repainted
' DodgerBlue and raises the shared flagBingo field, so a line already fully DodgerBlue is skipped
' on later calls and never raises the flag twice. The N column and row 3, the lines through cell
' N3, are never tested. Cells are found by name, "rtbCard" plus card number plus letter plus row,
' so any missing name makes the indexed Find result throw.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    Private Sub OneHardLine()

        ' The card number runs from 1 to 10 and is checked after each pass, so card 1 is always
        ' examined.
        Dim arrCtr As Integer = 1

        Do
            ' Cards whose label does not read exactly "Card Registered" are skipped entirely, with
            ' no cell lookups.
            If Me.Controls.Find("lblRegisterCard" & arrCtr, True)(0).Text = "Card Registered" Then
                ' Each element of bingoArr is joined into the control names as the column letter,
                ' with rows 1 through 5 appended.
                For Each bingo As Object In bingoArr
                    ' VB's And does not short-circuit, so all five lookups run even after one
                    ' fails. A column that is already all DodgerBlue does nothing here.
                    If Me.Controls.Find("rtbCard" & arrCtr & bingo & 1, True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & arrCtr & bingo & 2, True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & arrCtr & bingo & 3, True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & arrCtr & bingo & 4, True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & arrCtr & bingo & 5, True)(0).BackColor = Color.DodgerBlue Then

                    ElseIf Not (Me.Controls.Find("rtbCard" & arrCtr & bingo & 3, True)(0).Name.Contains("rtbCard" & arrCtr & "N3")) Then
                        ' Red and DodgerBlue both count as hit. For example, card 3 column G
                        ' colored Red, Red, DodgerBlue, Red, Red passes and is repainted fully
                        ' DodgerBlue.
                        If (Me.Controls.Find("rtbCard" & arrCtr & bingo & 1, True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & arrCtr & bingo & 1, True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & arrCtr & bingo & 2, True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & arrCtr & bingo & 2, True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & arrCtr & bingo & 3, True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & arrCtr & bingo & 3, True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & arrCtr & bingo & 4, True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & arrCtr & bingo & 4, True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & arrCtr & bingo & 5, True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & arrCtr & bingo & 5, True)(0).BackColor = Color.DodgerBlue) Then
                            Me.Controls.Find("rtbCard" & arrCtr & bingo & 1, True)(0).BackColor = Color.DodgerBlue
                            Me.Controls.Find("rtbCard" & arrCtr & bingo & 2, True)(0).BackColor = Color.DodgerBlue
                            Me.Controls.Find("rtbCard" & arrCtr & bingo & 3, True)(0).BackColor = Color.DodgerBlue
                            Me.Controls.Find("rtbCard" & arrCtr & bingo & 4, True)(0).BackColor = Color.DodgerBlue
                            Me.Controls.Find("rtbCard" & arrCtr & bingo & 5, True)(0).BackColor = Color.DodgerBlue
                            ' flagBingo is only ever set True here, never cleared, so any reset
                            ' has to happen elsewhere.
                            flagBingo = True
                        End If
                    End If

                Next

                ' Rows use the fixed letters B, I, N, G, O rather than bingoArr.
                For ctr As Integer = 1 To 5
                    ' A row already fully DodgerBlue is treated as previously claimed and skipped.
                    If Me.Controls.Find("rtbCard" & arrCtr & "B" & ctr, True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & arrCtr & "I" & ctr, True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & arrCtr & "N" & ctr, True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & arrCtr & "G" & ctr, True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & arrCtr & "O" & ctr, True)(0).BackColor = Color.DodgerBlue Then

                    ElseIf Not (Me.Controls.Find("rtbCard" & arrCtr & "N" & ctr, True)(0).Name.Contains("rtbCard" & arrCtr & "N3")) Then
                        ' When ctr is 3, the N cell's name contains "N3", so the ElseIf above
                        ' excludes the whole middle row before this test.
                        If (Me.Controls.Find("rtbCard" & arrCtr & "B" & ctr, True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & arrCtr & "B" & ctr, True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & arrCtr & "I" & ctr, True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & arrCtr & "I" & ctr, True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & arrCtr & "N" & ctr, True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & arrCtr & "N" & ctr, True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & arrCtr & "G" & ctr, True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & arrCtr & "G" & ctr, True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & arrCtr & "O" & ctr, True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & arrCtr & "O" & ctr, True)(0).BackColor = Color.DodgerBlue) Then
                            Me.Controls.Find("rtbCard" & arrCtr & "B" & ctr, True)(0).BackColor = Color.DodgerBlue
                            Me.Controls.Find("rtbCard" & arrCtr & "I" & ctr, True)(0).BackColor = Color.DodgerBlue
                            Me.Controls.Find("rtbCard" & arrCtr & "N" & ctr, True)(0).BackColor = Color.DodgerBlue
                            Me.Controls.Find("rtbCard" & arrCtr & "G" & ctr, True)(0).BackColor = Color.DodgerBlue
                            Me.Controls.Find("rtbCard" & arrCtr & "O" & ctr, True)(0).BackColor = Color.DodgerBlue
                            ' Both the column and row passes can set the flag in one call, and the
                            ' repaint keeps either line from triggering again.
                            flagBingo = True
                        End If
                    End If
                Next
            End If

            ' Advancing past 10 ends the loop, so cards numbered above 10 are never checked.
            arrCtr = arrCtr + 1
        Loop While arrCtr <= 10
    End Sub

End Class
