' Scans the ten bingo cards for a win made of three completed vertical columns, reading and
' changing only the back colours of each card's five-by-five grid of rich text boxes. A card is
' looked at only when its registration label says "Card Registered". For each such card every
' column is classed by colour, the qualifying columns are counted and their boxes collected, and a
' count of three repaints those boxes and raises the shared flagBingo field.
Imports System.Media

Partial Public Class Form1
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Relies on controls named by a fixed pattern: card number, column letter B, I, N, G or O,
    ''' then row 1 to 5, such as rtbCard7G4.
    ''' </summary>
    Private Sub ThreeVerticalLines()
        ' Cards are handled one after another, so more than one card can be repainted in a single
        ' call.
        For i = 1 To 10
            ' Controls.Find with True also searches nested containers. Indexing the result with
            ' (0) needs every named control to exist, or an IndexOutOfRangeException is thrown.
            If Controls.Find("lblRegisterCard" & i, True)(0).Text = "Card Registered" Then
                ' Both the count and the list are rebuilt for each card, so columns from different
                ' cards never add together.
                Dim strikes As Integer = 0
                ' Holds the boxes of this card's qualifying columns, five per column, ready for
                ' repainting if the card wins.
                Dim rtbList As New ArrayList

                'B
                If Controls.Find("rtbCard" & i & "B1", True)(0).BackColor = Color.DodgerBlue And
                Controls.Find("rtbCard" & i & "B2", True)(0).BackColor = Color.DodgerBlue And
                Controls.Find("rtbCard" & i & "B3", True)(0).BackColor = Color.DodgerBlue And
                Controls.Find("rtbCard" & i & "B4", True)(0).BackColor = Color.DodgerBlue And
                Controls.Find("rtbCard" & i & "B5", True)(0).BackColor = Color.DodgerBlue Then
                ElseIf (Controls.Find("rtbCard" & i & "B1", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & i & "B1", True)(0).BackColor = Color.DodgerBlue) And
                (Controls.Find("rtbCard" & i & "B2", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & i & "B2", True)(0).BackColor = Color.DodgerBlue) And
                (Controls.Find("rtbCard" & i & "B3", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & i & "B3", True)(0).BackColor = Color.DodgerBlue) And
                (Controls.Find("rtbCard" & i & "B4", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & i & "B4", True)(0).BackColor = Color.DodgerBlue) And
                (Controls.Find("rtbCard" & i & "B5", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & i & "B5", True)(0).BackColor = Color.DodgerBlue) Then
                    ' A column whose five boxes are all DodgerBlue takes the empty first branch
                    ' and is not counted. A column counts only when every box is Red or DodgerBlue
                    ' and at least one is Red. Example: B1 Red, B2 to B5 DodgerBlue counts; all
                    ' five DodgerBlue does not.
                    strikes = strikes + 1
                    For j = 1 To 5
                        ' Adds B1 to B5 in row order. The same pattern follows for the I, N, G and
                        ' O columns.
                        rtbList.Add(Controls.Find("rtbCard" & i & "B" & j, True)(0))
                    Next
                End If
                'I
                If Controls.Find("rtbCard" & i & "I1", True)(0).BackColor = Color.DodgerBlue And
                Controls.Find("rtbCard" & i & "I2", True)(0).BackColor = Color.DodgerBlue And
                Controls.Find("rtbCard" & i & "I3", True)(0).BackColor = Color.DodgerBlue And
                Controls.Find("rtbCard" & i & "I4", True)(0).BackColor = Color.DodgerBlue And
                Controls.Find("rtbCard" & i & "I5", True)(0).BackColor = Color.DodgerBlue Then
                ElseIf (Controls.Find("rtbCard" & i & "I1", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & i & "I1", True)(0).BackColor = Color.DodgerBlue) And
                (Controls.Find("rtbCard" & i & "I2", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & i & "I2", True)(0).BackColor = Color.DodgerBlue) And
                (Controls.Find("rtbCard" & i & "I3", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & i & "I3", True)(0).BackColor = Color.DodgerBlue) And
                (Controls.Find("rtbCard" & i & "I4", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & i & "I4", True)(0).BackColor = Color.DodgerBlue) And
                (Controls.Find("rtbCard" & i & "I5", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & i & "I5", True)(0).BackColor = Color.DodgerBlue) Then
                    strikes = strikes + 1
                    For j = 1 To 5
                        rtbList.Add(Controls.Find("rtbCard" & i & "I" & j, True)(0))
                    Next
                End If
                'N
                If Controls.Find("rtbCard" & i & "N1", True)(0).BackColor = Color.DodgerBlue And
                Controls.Find("rtbCard" & i & "N2", True)(0).BackColor = Color.DodgerBlue And
                Controls.Find("rtbCard" & i & "N3", True)(0).BackColor = Color.DodgerBlue And
                Controls.Find("rtbCard" & i & "N4", True)(0).BackColor = Color.DodgerBlue And
                Controls.Find("rtbCard" & i & "N5", True)(0).BackColor = Color.DodgerBlue Then
                ElseIf (Controls.Find("rtbCard" & i & "N1", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & i & "N1", True)(0).BackColor = Color.DodgerBlue) And
                (Controls.Find("rtbCard" & i & "N2", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & i & "N2", True)(0).BackColor = Color.DodgerBlue) And
                (Controls.Find("rtbCard" & i & "N3", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & i & "N3", True)(0).BackColor = Color.DodgerBlue) And
                (Controls.Find("rtbCard" & i & "N4", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & i & "N4", True)(0).BackColor = Color.DodgerBlue) And
                (Controls.Find("rtbCard" & i & "N5", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & i & "N5", True)(0).BackColor = Color.DodgerBlue) Then
                    ' The N column is tested like the others, with N3 needing Red or DodgerBlue as
                    ' well.
                    strikes = strikes + 1
                    For j = 1 To 5
                        rtbList.Add(Controls.Find("rtbCard" & i & "N" & j, True)(0))
                    Next
                End If
                'G
                If Controls.Find("rtbCard" & i & "G1", True)(0).BackColor = Color.DodgerBlue And
                Controls.Find("rtbCard" & i & "G2", True)(0).BackColor = Color.DodgerBlue And
                Controls.Find("rtbCard" & i & "G3", True)(0).BackColor = Color.DodgerBlue And
                Controls.Find("rtbCard" & i & "G4", True)(0).BackColor = Color.DodgerBlue And
                Controls.Find("rtbCard" & i & "G5", True)(0).BackColor = Color.DodgerBlue Then
                ElseIf (Controls.Find("rtbCard" & i & "G1", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & i & "G1", True)(0).BackColor = Color.DodgerBlue) And
                (Controls.Find("rtbCard" & i & "G2", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & i & "G2", True)(0).BackColor = Color.DodgerBlue) And
                (Controls.Find("rtbCard" & i & "G3", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & i & "G3", True)(0).BackColor = Color.DodgerBlue) And
                (Controls.Find("rtbCard" & i & "G4", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & i & "G4", True)(0).BackColor = Color.DodgerBlue) And
                (Controls.Find("rtbCard" & i & "G5", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & i & "G5", True)(0).BackColor = Color.DodgerBlue) Then
                    ' G column, counted and collected on the same terms.
                    strikes = strikes + 1
                    For j = 1 To 5
                        rtbList.Add(Controls.Find("rtbCard" & i & "G" & j, True)(0))
                    Next
                End If
                'O
                If Controls.Find("rtbCard" & i & "O1", True)(0).BackColor = Color.DodgerBlue And
                Controls.Find("rtbCard" & i & "O2", True)(0).BackColor = Color.DodgerBlue And
                Controls.Find("rtbCard" & i & "O3", True)(0).BackColor = Color.DodgerBlue And
                Controls.Find("rtbCard" & i & "O4", True)(0).BackColor = Color.DodgerBlue And
                Controls.Find("rtbCard" & i & "O5", True)(0).BackColor = Color.DodgerBlue Then
                ElseIf (Controls.Find("rtbCard" & i & "O1", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & i & "O1", True)(0).BackColor = Color.DodgerBlue) And
                (Controls.Find("rtbCard" & i & "O2", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & i & "O2", True)(0).BackColor = Color.DodgerBlue) And
                (Controls.Find("rtbCard" & i & "O3", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & i & "O3", True)(0).BackColor = Color.DodgerBlue) And
                (Controls.Find("rtbCard" & i & "O4", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & i & "O4", True)(0).BackColor = Color.DodgerBlue) And
                (Controls.Find("rtbCard" & i & "O5", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & i & "O5", True)(0).BackColor = Color.DodgerBlue) Then
                    ' O column, the last of the five. At most five columns can be counted per
                    ' card.
                    strikes = strikes + 1
                    For j = 1 To 5
                        rtbList.Add(Controls.Find("rtbCard" & i & "O" & j, True)(0))
                    Next
                End If

                ' The test is for exactly three. Example: if B, N and O qualify, strikes goes 1,
                ' 2, 3 and rtbList holds 15 boxes, so the card wins. Two columns give no win, and
                ' so do four, because the count must equal three.
                If strikes = 3 Then
                    ' The loop variable is typed RichTextBox, so every collected control must be
                    ' one or the cast fails at run time.
                    For Each rtb As RichTextBox In rtbList
                        ' Painting the winning columns DodgerBlue means that on a later call they
                        ' take the all-blue branch and are no longer counted.
                        rtb.BackColor = Color.DodgerBlue
                        ' Setting the text colour of the N3 box to its back colour keeps its text
                        ' from showing against the background.
                        If rtb.Name.Contains("N3") Then rtb.ForeColor = Color.DodgerBlue
                    Next
                    ' The flag is only ever set here, never cleared, so it stays True after any
                    ' winning card until other code resets it.
                    flagBingo = True
                End If
            End If
        Next

    End Sub


End Class
