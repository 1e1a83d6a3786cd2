' Checks each of ten card grids on the form for a fixed set of thirteen cells: all five B cells
' plus I1, I2, N1, N3, G1, G4, O1 and O5. Each routine loops over cards 1 to 10, looks only at
' cards whose registration label reads "Card Registered", and finds each cell by building its
' control name from the card number and the cell code. A cell counts as marked when its BackColor
' is Red or DodgerBlue. A completed pattern is repainted entirely DodgerBlue, and that color also
' records that the pattern has been claimed. The two routines differ only in the form field they
' set, flagBingo or flagJackpot, and neither field is ever cleared here.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Sets flagBingo when at least one registered card has newly completed the pattern. Cards
    ''' whose pattern was already claimed, or is not fully marked, are left unchanged.
    ''' </summary>
    Private Sub CupidsArrowTL()
        Dim i As Integer
        ' The card numbers 1 to 10 are part of the control names, so each card needs controls
        ' named lblRegisterCardN and rtbCardN plus a cell code. Controls.Find searches nested
        ' containers because of the True argument. Taking element (0) of an empty result throws
        ' IndexOutOfRangeException, so every one of these controls must exist.
        For i = 1 To 10
            ' The label text must match exactly, including case. Any other text skips the card
            ' without reading its cells.
            If Me.Controls.Find("lblRegisterCard" & i, True)(0).Text = "Card Registered" Then
                ' If all thirteen cells are already DodgerBlue, the pattern was claimed on an
                ' earlier call, and skipping the card stops the flag from being set again for it.
                ' VB's And does not short-circuit, so every Find on this line runs even after a
                ' mismatch.
                If Me.Controls.Find("rtbCard" & i & "B1", True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & i & "B2", True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & i & "B3", True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & i & "B4", True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & i & "B5", True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & i & "I1", True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & i & "I2", True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & i & "N1", True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & i & "N3", True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & i & "G1", True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & i & "G4", True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & i & "O1", True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & i & "O5", True)(0).BackColor = Color.DodgerBlue Then
                    Continue For
                ElseIf (Me.Controls.Find("rtbCard" & i & "B1", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & i & "B1", True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & i & "B2", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & i & "B2", True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & i & "B3", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & i & "B3", True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & i & "B4", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & i & "B4", True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & i & "B5", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & i & "B5", True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & i & "I1", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & i & "I1", True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & i & "I2", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & i & "I2", True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & i & "N1", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & i & "N1", True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & i & "N3", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & i & "N3", True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & i & "G1", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & i & "G1", True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & i & "G4", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & i & "G4", True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & i & "O1", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & i & "O1", True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & i & "O5", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & i & "O5", True)(0).BackColor = Color.DodgerBlue) Then
                    ' This branch runs when each cell is Red or DodgerBlue but at least one is not
                    ' yet DodgerBlue. For example, B1 to B4 DodgerBlue with the other nine Red
                    ' fails the first test and passes this one. A cell of any other color blocks
                    ' the claim and leaves the card unchanged.
                    Me.Controls.Find("rtbCard" & i & "B1", True)(0).BackColor = Color.DodgerBlue
                    Me.Controls.Find("rtbCard" & i & "B2", True)(0).BackColor = Color.DodgerBlue
                    Me.Controls.Find("rtbCard" & i & "B3", True)(0).BackColor = Color.DodgerBlue
                    Me.Controls.Find("rtbCard" & i & "B4", True)(0).BackColor = Color.DodgerBlue
                    Me.Controls.Find("rtbCard" & i & "B5", True)(0).BackColor = Color.DodgerBlue
                    Me.Controls.Find("rtbCard" & i & "I1", True)(0).BackColor = Color.DodgerBlue
                    Me.Controls.Find("rtbCard" & i & "I2", True)(0).BackColor = Color.DodgerBlue
                    Me.Controls.Find("rtbCard" & i & "N1", True)(0).BackColor = Color.DodgerBlue
                    Me.Controls.Find("rtbCard" & i & "N3", True)(0).BackColor = Color.DodgerBlue
                    ' Only N3 also has its ForeColor set, so any text in that box is drawn in the
                    ' same color as its background.
                    Me.Controls.Find("rtbCard" & i & "N3", True)(0).ForeColor = Color.DodgerBlue
                    Me.Controls.Find("rtbCard" & i & "G1", True)(0).BackColor = Color.DodgerBlue
                    Me.Controls.Find("rtbCard" & i & "G4", True)(0).BackColor = Color.DodgerBlue
                    Me.Controls.Find("rtbCard" & i & "O1", True)(0).BackColor = Color.DodgerBlue
                    Me.Controls.Find("rtbCard" & i & "O5", True)(0).BackColor = Color.DodgerBlue
                    ' The flag is set once per newly completed card. If several cards complete in
                    ' one pass, they all set the same Boolean, so callers cannot tell how many
                    ' completed.
                    Me.flagBingo = True
                End If
            End If
        Next
    End Sub

    ''' <summary>
    ''' Does the same scan and repaint as CupidsArrowTL but records a completed pattern in
    ''' flagJackpot. Both routines treat the all-DodgerBlue state as claimed, so a card repainted by
    ''' either one is skipped by both on later calls.
    ''' </summary>
    Private Sub CupidsArrowTLJackpot()
        Dim i As Integer
        For i = 1 To 10
            If Me.Controls.Find("lblRegisterCard" & i, True)(0).Text = "Card Registered" Then
                ' The all-DodgerBlue check is the only guard against counting the same card twice,
                ' because no per-card state is kept between calls.
                If Me.Controls.Find("rtbCard" & i & "B1", True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & i & "B2", True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & i & "B3", True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & i & "B4", True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & i & "B5", True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & i & "I1", True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & i & "I2", True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & i & "N1", True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & i & "N3", True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & i & "G1", True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & i & "G4", True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & i & "O1", True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & i & "O5", True)(0).BackColor = Color.DodgerBlue Then
                    Continue For
                ElseIf (Me.Controls.Find("rtbCard" & i & "B1", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & i & "B1", True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & i & "B2", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & i & "B2", True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & i & "B3", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & i & "B3", True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & i & "B4", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & i & "B4", True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & i & "B5", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & i & "B5", True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & i & "I1", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & i & "I1", True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & i & "I2", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & i & "I2", True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & i & "N1", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & i & "N1", True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & i & "N3", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & i & "N3", True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & i & "G1", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & i & "G1", True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & i & "G4", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & i & "G4", True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & i & "O1", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & i & "O1", True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & i & "O5", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & i & "O5", True)(0).BackColor = Color.DodgerBlue) Then
                    ' The repaint reaches this point only after all thirteen cells passed the
                    ' Red-or-DodgerBlue test, so a partly marked card is never painted.
                    Me.Controls.Find("rtbCard" & i & "B1", True)(0).BackColor = Color.DodgerBlue
                    Me.Controls.Find("rtbCard" & i & "B2", True)(0).BackColor = Color.DodgerBlue
                    Me.Controls.Find("rtbCard" & i & "B3", True)(0).BackColor = Color.DodgerBlue
                    Me.Controls.Find("rtbCard" & i & "B4", True)(0).BackColor = Color.DodgerBlue
                    Me.Controls.Find("rtbCard" & i & "B5", True)(0).BackColor = Color.DodgerBlue
                    Me.Controls.Find("rtbCard" & i & "I1", True)(0).BackColor = Color.DodgerBlue
                    Me.Controls.Find("rtbCard" & i & "I2", True)(0).BackColor = Color.DodgerBlue
                    Me.Controls.Find("rtbCard" & i & "N1", True)(0).BackColor = Color.DodgerBlue
                    Me.Controls.Find("rtbCard" & i & "N3", True)(0).BackColor = Color.DodgerBlue
                    ' As in CupidsArrowTL, N3's text color is made to match its new background.
                    Me.Controls.Find("rtbCard" & i & "N3", True)(0).ForeColor = Color.DodgerBlue
                    Me.Controls.Find("rtbCard" & i & "G1", True)(0).BackColor = Color.DodgerBlue
                    Me.Controls.Find("rtbCard" & i & "G4", True)(0).BackColor = Color.DodgerBlue
                    Me.Controls.Find("rtbCard" & i & "O1", True)(0).BackColor = Color.DodgerBlue
                    Me.Controls.Find("rtbCard" & i & "O5", True)(0).BackColor = Color.DodgerBlue
                    ' This is the only line where the two routines differ: a newly completed card
                    ' sets flagJackpot instead of flagBingo.
                    Me.flagJackpot = True
                End If
            End If
        Next
    End Sub

End Class
