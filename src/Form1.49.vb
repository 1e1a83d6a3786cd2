' Scans ten registered card grids. When a card's 21-cell pattern (columns B and O, rows 1 and 5,
' plus I2, I4, G2, G4 and N3) is entirely Red or DodgerBlue, it repaints those cells DodgerBlue
' and sets the form's flagBingo field. Each cell is a control named rtbCard followed by the card
' number, column letter and row digit, and it is located at run time through a recursive
' Controls.Find search. A card already repainted on an earlier pass is skipped without touching
' flagBingo. The state involved is the controls' colors and flagBingo, which this routine only
' ever sets to True.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Precondition: every name built here must match at least one control under the form, because
    ''' indexing (0) on an empty Controls.Find result throws IndexOutOfRangeException. The four
    ''' cells I3, N2, N4 and G3 are never read or written, so their colors have no effect on the
    ''' outcome.
    ''' </summary>
    Private Sub FramedX()
        Dim i As Integer
        ' Cards are numbered 1 to 10 inclusive, and the number is spliced into each control name.
        ' For example, card 7's top O cell is rtbCard7O1.
        For i = 1 To 10
            ' Only cards whose label text is exactly "Card Registered" take part. Any other text,
            ' including different casing or extra spaces, leaves the card untouched.
            If Me.Controls.Find("lblRegisterCard" & i, True)(0).Text = "Card Registered" Then
                ' VB's And does not short-circuit, so all 21 lookups run even after one comparison
                ' fails. When every pattern cell is already DodgerBlue, the card was completed on
                ' an earlier pass. Taking this branch means the repaint branch below is not
                ' evaluated, so flagBingo is not set for it again.
                If Me.Controls.Find("rtbCard" & i & "B1", True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & i & "B2", True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & i & "B3", True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & i & "B4", True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & i & "B5", True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & i & "I1", True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & i & "I2", True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & i & "I4", True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & i & "I5", True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & i & "N1", True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & i & "N3", True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & i & "N5", True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & i & "G1", True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & i & "G2", True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & i & "G4", True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & i & "G5", True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & i & "O1", True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & i & "O2", True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & i & "O3", True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & i & "O4", True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & i & "O5", True)(0).BackColor = Color.DodgerBlue Then
                    ' Moves straight to the next card, leaving this card's colors and flagBingo as
                    ' they are.
                    Continue For
                ElseIf (Me.Controls.Find("rtbCard" & i & "B1", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & i & "B1", True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & i & "B2", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & i & "B2", True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & i & "B3", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & i & "B3", True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & i & "B4", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & i & "B4", True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & i & "B5", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & i & "B5", True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & i & "I1", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & i & "I1", True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & i & "I2", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & i & "I2", True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & i & "I4", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & i & "I4", True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & i & "I5", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & i & "I5", True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & i & "N1", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & i & "N1", True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & i & "N3", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & i & "N3", True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & i & "N5", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & i & "N5", True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & i & "G1", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & i & "G1", True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & i & "G2", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & i & "G2", True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & i & "G4", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & i & "G4", True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & i & "G5", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & i & "G5", True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & i & "O1", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & i & "O1", True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & i & "O2", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & i & "O2", True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & i & "O3", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & i & "O3", True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & i & "O4", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & i & "O4", True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & i & "O5", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & i & "O5", True)(0).BackColor = Color.DodgerBlue) Then
                    ' Reached only when each of the 21 cells is Red or DodgerBlue and at least one
                    ' is Red. Example: card 4 with 18 Red and 3 DodgerBlue cells passes this test,
                    ' every cell becomes DodgerBlue, and the next call takes the skip branch for
                    ' card 4. If even one cell, say G4, has any third color, neither branch runs
                    ' and nothing changes.
                    Me.Controls.Find("rtbCard" & i & "B1", True)(0).BackColor = Color.DodgerBlue
                    Me.Controls.Find("rtbCard" & i & "B2", True)(0).BackColor = Color.DodgerBlue
                    Me.Controls.Find("rtbCard" & i & "B3", True)(0).BackColor = Color.DodgerBlue
                    Me.Controls.Find("rtbCard" & i & "B4", True)(0).BackColor = Color.DodgerBlue
                    Me.Controls.Find("rtbCard" & i & "B5", True)(0).BackColor = Color.DodgerBlue
                    Me.Controls.Find("rtbCard" & i & "I1", True)(0).BackColor = Color.DodgerBlue
                    Me.Controls.Find("rtbCard" & i & "I2", True)(0).BackColor = Color.DodgerBlue
                    Me.Controls.Find("rtbCard" & i & "I4", True)(0).BackColor = Color.DodgerBlue
                    Me.Controls.Find("rtbCard" & i & "I5", True)(0).BackColor = Color.DodgerBlue
                    Me.Controls.Find("rtbCard" & i & "N1", True)(0).BackColor = Color.DodgerBlue
                    Me.Controls.Find("rtbCard" & i & "N3", True)(0).BackColor = Color.DodgerBlue
                    ' N3 alone also gets its ForeColor set to DodgerBlue, so its text takes the
                    ' same color as its background. The other cells keep their existing text
                    ' color.
                    Me.Controls.Find("rtbCard" & i & "N3", True)(0).ForeColor = Color.DodgerBlue
                    Me.Controls.Find("rtbCard" & i & "N5", True)(0).BackColor = Color.DodgerBlue
                    Me.Controls.Find("rtbCard" & i & "G1", True)(0).BackColor = Color.DodgerBlue
                    Me.Controls.Find("rtbCard" & i & "G2", True)(0).BackColor = Color.DodgerBlue
                    Me.Controls.Find("rtbCard" & i & "G4", True)(0).BackColor = Color.DodgerBlue
                    Me.Controls.Find("rtbCard" & i & "G5", True)(0).BackColor = Color.DodgerBlue
                    Me.Controls.Find("rtbCard" & i & "O1", True)(0).BackColor = Color.DodgerBlue
                    Me.Controls.Find("rtbCard" & i & "O2", True)(0).BackColor = Color.DodgerBlue
                    Me.Controls.Find("rtbCard" & i & "O3", True)(0).BackColor = Color.DodgerBlue
                    Me.Controls.Find("rtbCard" & i & "O4", True)(0).BackColor = Color.DodgerBlue
                    Me.Controls.Find("rtbCard" & i & "O5", True)(0).BackColor = Color.DodgerBlue
                    ' flagBingo is set here but never cleared. If two or more cards complete in
                    ' the same pass, it is simply set True once per card, with no record of which
                    ' card triggered it.
                    flagBingo = True
                End If
            End If
        Next
    End Sub

End Class
