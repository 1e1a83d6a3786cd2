' Scans up to ten cards on the form for a win made of exactly two fully marked columns. Each cell
' is a RichTextBox whose BackColor holds its state. A column counts when every cell is Red or
' DodgerBlue but not all DodgerBlue, so a column already shown as won is skipped. When a card has
' exactly two such columns, their ten cells are repainted DodgerBlue and the shared flagJackpot
' field is set for other code to read. Every control looked up by name must exist, or indexing the
' empty Find result throws.
Partial Public Class Form1
    Inherits Form

#Region "Kijken of je lijn hebt gewonnen"
    Private Sub TwoVerticalLinesJackpot()
        ' Card numbers 1 to 10 are built into the control names, for example "rtbCard3B1" to
        ' "rtbCard3O5". Each card is judged on its own, so several cards can win in one call.
        For a = 1 To 10
            ' Only cards whose registration label shows exactly "Card Registered" are checked. Any
            ' other text, including an empty label, skips the card without touching its cells.
            If Controls.Find("lblRegisterCard" & a, True)(0).Text = "Card Registered" Then
                ' The counter is reset for each card, so columns from different cards are never
                ' combined.
                Dim count As Integer = 0
                ' Despite its name, this list collects the cells of every qualifying column, five
                ' per column, so it holds ten cells when count reaches 2.
                Dim onthoudLijnB As New ArrayList
                'L-B
                If Controls.Find("rtbCard" & a & "B1", True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" & a & "B2", True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" & a & "B3", True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" & a & "B4", True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" & a & "B5", True)(0).BackColor = Color.DodgerBlue Then
                ElseIf (Controls.Find("rtbCard" & a & "B1", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & a & "B1", True)(0).BackColor = Color.DodgerBlue) And (Controls.Find("rtbCard" & a & "B2", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & a & "B2", True)(0).BackColor = Color.DodgerBlue) And (Controls.Find("rtbCard" & a & "B3", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & a & "B3", True)(0).BackColor = Color.DodgerBlue) And (Controls.Find("rtbCard" & a & "B4", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & a & "B4", True)(0).BackColor = Color.DodgerBlue) And (Controls.Find("rtbCard" & a & "B5", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & a & "B5", True)(0).BackColor = Color.DodgerBlue) Then
                    ' The If above has an empty branch, so a column reaches this line only if all
                    ' five cells are marked and at least one is still Red. For example, B1, B3, B4
                    ' and B5 DodgerBlue with B2 Red qualifies, while all five DodgerBlue or any
                    ' other colour does not.
                    count += 1
                    For b = 1 To 5
                        ' The cells are stored as controls rather than names so that they can be
                        ' repainted below without another lookup.
                        onthoudLijnB.Add(Controls.Find("rtbCard" & a & "B" & b, True)(0))
                    Next
                End If
                'L-I
                If Controls.Find("rtbCard" & a & "I1", True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" & a & "I2", True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" & a & "I3", True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" & a & "I4", True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" & a & "I5", True)(0).BackColor = Color.DodgerBlue Then
                ElseIf (Controls.Find("rtbCard" & a & "I1", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & a & "I1", True)(0).BackColor = Color.DodgerBlue) And (Controls.Find("rtbCard" & a & "I2", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & a & "I2", True)(0).BackColor = Color.DodgerBlue) And (Controls.Find("rtbCard" & a & "I3", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & a & "I3", True)(0).BackColor = Color.DodgerBlue) And (Controls.Find("rtbCard" & a & "I4", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & a & "I4", True)(0).BackColor = Color.DodgerBlue) And (Controls.Find("rtbCard" & a & "I5", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & a & "I5", True)(0).BackColor = Color.DodgerBlue) Then
                    ' This block repeats the column B test for column I. Each column is tested
                    ' independently, so the order of the five blocks does not change the count.
                    count += 1
                    For b = 1 To 5
                        onthoudLijnB.Add(Controls.Find("rtbCard" & a & "I" & b, True)(0))
                    Next
                End If
                'L-N
                If Controls.Find("rtbCard" & a & "N1", True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" & a & "N2", True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" & a & "N3", True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" & a & "N4", True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" & a & "N5", True)(0).BackColor = Color.DodgerBlue Then
                ElseIf (Controls.Find("rtbCard" & a & "N1", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & a & "N1", True)(0).BackColor = Color.DodgerBlue) And (Controls.Find("rtbCard" & a & "N2", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & a & "N2", True)(0).BackColor = Color.DodgerBlue) And (Controls.Find("rtbCard" & a & "N3", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & a & "N3", True)(0).BackColor = Color.DodgerBlue) And (Controls.Find("rtbCard" & a & "N4", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & a & "N4", True)(0).BackColor = Color.DodgerBlue) And (Controls.Find("rtbCard" & a & "N5", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & a & "N5", True)(0).BackColor = Color.DodgerBlue) Then
                    count += 1
                    For b = 1 To 5
                        onthoudLijnB.Add(Controls.Find("rtbCard" & a & "N" & b, True)(0))
                    Next
                End If
                'L-G
                If Controls.Find("rtbCard" & a & "G1", True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" & a & "G2", True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" & a & "G3", True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" & a & "G4", True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" & a & "G5", True)(0).BackColor = Color.DodgerBlue Then
                ElseIf (Controls.Find("rtbCard" & a & "G1", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & a & "G1", True)(0).BackColor = Color.DodgerBlue) And (Controls.Find("rtbCard" & a & "G2", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & a & "G2", True)(0).BackColor = Color.DodgerBlue) And (Controls.Find("rtbCard" & a & "G3", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & a & "G3", True)(0).BackColor = Color.DodgerBlue) And (Controls.Find("rtbCard" & a & "G4", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & a & "G4", True)(0).BackColor = Color.DodgerBlue) And (Controls.Find("rtbCard" & a & "G5", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & a & "G5", True)(0).BackColor = Color.DodgerBlue) Then
                    count += 1
                    For b = 1 To 5
                        onthoudLijnB.Add(Controls.Find("rtbCard" & a & "G" & b, True)(0))
                    Next
                End If
                'L-O
                If Controls.Find("rtbCard" & a & "O1", True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" & a & "O2", True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" & a & "O3", True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" & a & "O4", True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" & a & "O5", True)(0).BackColor = Color.DodgerBlue Then
                ElseIf (Controls.Find("rtbCard" & a & "O1", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & a & "O1", True)(0).BackColor = Color.DodgerBlue) And (Controls.Find("rtbCard" & a & "O2", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & a & "O2", True)(0).BackColor = Color.DodgerBlue) And (Controls.Find("rtbCard" & a & "O3", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & a & "O3", True)(0).BackColor = Color.DodgerBlue) And (Controls.Find("rtbCard" & a & "O4", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & a & "O4", True)(0).BackColor = Color.DodgerBlue) And (Controls.Find("rtbCard" & a & "O5", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & a & "O5", True)(0).BackColor = Color.DodgerBlue) Then
                    count += 1
                    For b = 1 To 5
                        onthoudLijnB.Add(Controls.Find("rtbCard" & a & "O" & b, True)(0))
                    Next
                End If
                ' Exactly two columns are required. With one, or with three or more qualifying
                ' columns, nothing is repainted and the flag is left unchanged for this card.
                If count = 2 Then
                    ' The loop casts each stored control to RichTextBox, so every cell found by
                    ' these names must be a RichTextBox.
                    For Each rtb As RichTextBox In onthoudLijnB
                        rtb.BackColor = Color.DodgerBlue
                        ' The N3 cell, the centre of the card, also gets a DodgerBlue text colour,
                        ' so its text blends into the background. The check matches on the name,
                        ' and "N3" appears only in that cell's name for any card number from 1 to
                        ' 10.
                        If rtb.Name.Contains("N3") Then
                            rtb.ForeColor = Color.DodgerBlue
                        End If
                    Next
                    ' The method only ever sets this flag to True and never clears it, so it stays
                    ' True after any card wins until other code resets it.
                    flagJackpot = True
                End If
            End If
        Next
    End Sub
#End Region

End Class
