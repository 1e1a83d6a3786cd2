' Checks each of ten registered cards for a completed two-by-two block of cells and records a win
' in the shared fields flagBingo or flagJackpot. Cell state is read only from the BackColor of
' controls found by name: Red or DodgerBlue counts as marked, and a block is claimed by repainting
' all four cells DodgerBlue. A block that is already fully DodgerBlue is skipped, so it raises a
' flag only once until its colours change. Plain and jackpot routines share some blocks, so
' whichever runs first on such a block claims it and the other then skips it.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

#Region "Twisted Postage Stamp Patterns"
    ''' <summary>
    ''' Scans cards 1 through 10 for the block G4, G5, O4, O5 and sets flagBingo when that block
    ''' newly completes. A card is checked only when its lblRegisterCard label reads exactly "Card
    ''' Registered". Find with True also searches nested containers, and indexing (0) needs a match,
    ''' so each card number in range must have its label and cells on the form or an
    ''' IndexOutOfRangeException is thrown.
    ''' </summary>
    Private Sub TwistedPostageStampBR()
        Dim n As Integer

        For n = 1 To 10
            If Me.Controls.Find("lblRegisterCard" & n, True)(0).Text = "Card Registered" Then
                ' The empty Then branch handles an already claimed block: all four cells are
                ' DodgerBlue, so nothing is repainted and flagBingo is left alone, which keeps one
                ' block from raising the flag on every call.
                If Me.Controls.Find("rtbCard" & n & "G4", True)(0).BackColor = Color.DodgerBlue And _
                        Me.Controls.Find("rtbCard" & n & "G5", True)(0).BackColor = Color.DodgerBlue And _
                        Me.Controls.Find("rtbCard" & n & "O4", True)(0).BackColor = Color.DodgerBlue And _
                        Me.Controls.Find("rtbCard" & n & "O5", True)(0).BackColor = Color.DodgerBlue Then
                Else
                    ' Red and DodgerBlue both count as marked, so a mix qualifies. Example: on
                    ' card 3 with G4 Red, G5 DodgerBlue, O4 Red and O5 Red, the test above fails,
                    ' this one passes, all four cells turn DodgerBlue and flagBingo becomes True;
                    ' a second call then sees four DodgerBlue cells and skips. Any other colour in
                    ' any cell blocks the win. VB And and Or do not short-circuit, so every Find
                    ' here runs.
                    If (Me.Controls.Find("rtbCard" & n & "G4", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & n & "G4", True)(0).BackColor = Color.DodgerBlue) And _
                            (Me.Controls.Find("rtbCard" & n & "G5", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & n & "G5", True)(0).BackColor = Color.DodgerBlue) And _
                            (Me.Controls.Find("rtbCard" & n & "O4", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & n & "O4", True)(0).BackColor = Color.DodgerBlue) And _
                            (Me.Controls.Find("rtbCard" & n & "O5", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & n & "O5", True)(0).BackColor = Color.DodgerBlue) Then
                        ' Repainting the whole block is what marks it claimed; the skip test above
                        ' relies on this exact colour, so both must change together.
                        Me.Controls.Find("rtbCard" & n & "G4", True)(0).BackColor = Color.DodgerBlue
                        Me.Controls.Find("rtbCard" & n & "G5", True)(0).BackColor = Color.DodgerBlue
                        Me.Controls.Find("rtbCard" & n & "O4", True)(0).BackColor = Color.DodgerBlue
                        Me.Controls.Find("rtbCard" & n & "O5", True)(0).BackColor = Color.DodgerBlue
                        ' This method never sets the flag back to False, so after one card wins,
                        ' later cards in the loop cannot change it.
                        flagBingo = True
                    End If
                End If
            End If
        Next
    End Sub

    ''' <summary>
    ''' Same skip, marked-cell test and repaint as TwistedPostageStampBR, applied to the block B4,
    ''' B5, I4, I5, and likewise setting flagBingo.
    ''' </summary>
    Private Sub TwistedPostageStampBL()
        Dim n As Integer

        For n = 1 To 10
            If Me.Controls.Find("lblRegisterCard" & n, True)(0).Text = "Card Registered" Then
                If Me.Controls.Find("rtbCard" & n & "B4", True)(0).BackColor = Color.DodgerBlue And _
                                        Me.Controls.Find("rtbCard" & n & "B5", True)(0).BackColor = Color.DodgerBlue And _
                                        Me.Controls.Find("rtbCard" & n & "I4", True)(0).BackColor = Color.DodgerBlue And _
                                        Me.Controls.Find("rtbCard" & n & "I5", True)(0).BackColor = Color.DodgerBlue Then
                Else
                    If (Me.Controls.Find("rtbCard" & n & "B4", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & n & "B4", True)(0).BackColor = Color.DodgerBlue) And _
                            (Me.Controls.Find("rtbCard" & n & "B5", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & n & "B5", True)(0).BackColor = Color.DodgerBlue) And _
                            (Me.Controls.Find("rtbCard" & n & "I4", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & n & "I4", True)(0).BackColor = Color.DodgerBlue) And _
                            (Me.Controls.Find("rtbCard" & n & "I5", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & n & "I5", True)(0).BackColor = Color.DodgerBlue) Then
                        Me.Controls.Find("rtbCard" & n & "B4", True)(0).BackColor = Color.DodgerBlue
                        Me.Controls.Find("rtbCard" & n & "B5", True)(0).BackColor = Color.DodgerBlue
                        Me.Controls.Find("rtbCard" & n & "I4", True)(0).BackColor = Color.DodgerBlue
                        Me.Controls.Find("rtbCard" & n & "I5", True)(0).BackColor = Color.DodgerBlue
                        flagBingo = True
                    End If
                End If
            End If
        Next
    End Sub

    ''' <summary>
    ''' Jackpot check for the block G1, G2, O1, O2: the same skip, marked-cell test and repaint, but
    ''' the win goes to flagJackpot, which is kept apart from flagBingo.
    ''' </summary>
    Private Sub TwistedPostageStampTRJackpot()
        Dim n As Integer

        For n = 1 To 10
            If Me.Controls.Find("lblRegisterCard" & n, True)(0).Text = "Card Registered" Then
                If Me.Controls.Find("rtbCard" & n & "G1", True)(0).BackColor = Color.DodgerBlue And _
                            Me.Controls.Find("rtbCard" & n & "G2", True)(0).BackColor = Color.DodgerBlue And _
                            Me.Controls.Find("rtbCard" & n & "O1", True)(0).BackColor = Color.DodgerBlue And _
                            Me.Controls.Find("rtbCard" & n & "O2", True)(0).BackColor = Color.DodgerBlue Then
                Else
                    If (Me.Controls.Find("rtbCard" & n & "G1", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & n & "G1", True)(0).BackColor = Color.DodgerBlue) And _
                                (Me.Controls.Find("rtbCard" & n & "G2", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & n & "G2", True)(0).BackColor = Color.DodgerBlue) And _
                                (Me.Controls.Find("rtbCard" & n & "O1", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & n & "O1", True)(0).BackColor = Color.DodgerBlue) And _
                                (Me.Controls.Find("rtbCard" & n & "O2", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & n & "O2", True)(0).BackColor = Color.DodgerBlue) Then
                        Me.Controls.Find("rtbCard" & n & "G1", True)(0).BackColor = Color.DodgerBlue
                        Me.Controls.Find("rtbCard" & n & "G2", True)(0).BackColor = Color.DodgerBlue
                        Me.Controls.Find("rtbCard" & n & "O1", True)(0).BackColor = Color.DodgerBlue
                        Me.Controls.Find("rtbCard" & n & "O2", True)(0).BackColor = Color.DodgerBlue
                        flagJackpot = True
                    End If
                End If
            End If
        Next
    End Sub

    ''' <summary>
    ''' Jackpot check for the block B1, B2, I1, I2, recorded in flagJackpot.
    ''' </summary>
    Private Sub TwistedPostageStampTLJackpot()
        Dim n As Integer

        For n = 1 To 10
            If Me.Controls.Find("lblRegisterCard" & n, True)(0).Text = "Card Registered" Then
                If Me.Controls.Find("rtbCard" & n & "B1", True)(0).BackColor = Color.DodgerBlue And _
                            Me.Controls.Find("rtbCard" & n & "B2", True)(0).BackColor = Color.DodgerBlue And _
                            Me.Controls.Find("rtbCard" & n & "I1", True)(0).BackColor = Color.DodgerBlue And _
                                        Me.Controls.Find("rtbCard" & n & "I2", True)(0).BackColor = Color.DodgerBlue Then
                Else
                    If (Me.Controls.Find("rtbCard" & n & "B1", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & n & "B1", True)(0).BackColor = Color.DodgerBlue) And _
                                (Me.Controls.Find("rtbCard" & n & "B2", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & n & "B2", True)(0).BackColor = Color.DodgerBlue) And _
                                (Me.Controls.Find("rtbCard" & n & "I1", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & n & "I1", True)(0).BackColor = Color.DodgerBlue) And _
                                (Me.Controls.Find("rtbCard" & n & "I2", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & n & "I2", True)(0).BackColor = Color.DodgerBlue) Then
                        Me.Controls.Find("rtbCard" & n & "B1", True)(0).BackColor = Color.DodgerBlue
                        Me.Controls.Find("rtbCard" & n & "B2", True)(0).BackColor = Color.DodgerBlue
                        Me.Controls.Find("rtbCard" & n & "I1", True)(0).BackColor = Color.DodgerBlue
                        Me.Controls.Find("rtbCard" & n & "I2", True)(0).BackColor = Color.DodgerBlue
                        flagJackpot = True
                    End If
                End If
            End If
        Next
    End Sub

    ''' <summary>
    ''' Reads exactly the same cells as TwistedPostageStampBR and differs only in setting
    ''' flagJackpot. Both claim the block by painting it DodgerBlue, so if TwistedPostageStampBR has
    ''' already claimed a completed G4, G5, O4, O5 block, this method finds it all DodgerBlue and
    ''' leaves flagJackpot unchanged; the reverse also holds.
    ''' </summary>
    Private Sub TwistedPostageStampBRJackpot()
        Dim n As Integer

        For n = 1 To 10
            If Me.Controls.Find("lblRegisterCard" & n, True)(0).Text = "Card Registered" Then
                If Me.Controls.Find("rtbCard" & n & "G4", True)(0).BackColor = Color.DodgerBlue And _
                            Me.Controls.Find("rtbCard" & n & "G5", True)(0).BackColor = Color.DodgerBlue And _
                            Me.Controls.Find("rtbCard" & n & "O4", True)(0).BackColor = Color.DodgerBlue And _
                                        Me.Controls.Find("rtbCard" & n & "O5", True)(0).BackColor = Color.DodgerBlue Then
                Else
                    If (Me.Controls.Find("rtbCard" & n & "G4", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & n & "G4", True)(0).BackColor = Color.DodgerBlue) And _
                                (Me.Controls.Find("rtbCard" & n & "G5", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & n & "G5", True)(0).BackColor = Color.DodgerBlue) And _
                                (Me.Controls.Find("rtbCard" & n & "O4", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & n & "O4", True)(0).BackColor = Color.DodgerBlue) And _
                                (Me.Controls.Find("rtbCard" & n & "O5", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & n & "O5", True)(0).BackColor = Color.DodgerBlue) Then
                        Me.Controls.Find("rtbCard" & n & "G4", True)(0).BackColor = Color.DodgerBlue
                        Me.Controls.Find("rtbCard" & n & "G5", True)(0).BackColor = Color.DodgerBlue
                        Me.Controls.Find("rtbCard" & n & "O4", True)(0).BackColor = Color.DodgerBlue
                        Me.Controls.Find("rtbCard" & n & "O5", True)(0).BackColor = Color.DodgerBlue
                        flagJackpot = True
                    End If
                End If
            End If
        Next
    End Sub

    ''' <summary>
    ''' Jackpot check over B4, B5, I4, I5, the same cells as TwistedPostageStampBL, with the same
    ''' first-to-claim behaviour toward that method.
    ''' </summary>
    Private Sub TwistedPostageStampBLJackpot()
        Dim n As Integer

        For n = 1 To 10
            If Me.Controls.Find("lblRegisterCard" & n, True)(0).Text = "Card Registered" Then
                If Me.Controls.Find("rtbCard" & n & "B4", True)(0).BackColor = Color.DodgerBlue And _
                            Me.Controls.Find("rtbCard" & n & "B5", True)(0).BackColor = Color.DodgerBlue And _
                            Me.Controls.Find("rtbCard" & n & "I4", True)(0).BackColor = Color.DodgerBlue And _
                                        Me.Controls.Find("rtbCard" & n & "I5", True)(0).BackColor = Color.DodgerBlue Then
                Else
                    If (Me.Controls.Find("rtbCard" & n & "B4", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & n & "B4", True)(0).BackColor = Color.DodgerBlue) And _
                                (Me.Controls.Find("rtbCard" & n & "B5", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & n & "B5", True)(0).BackColor = Color.DodgerBlue) And _
                                (Me.Controls.Find("rtbCard" & n & "I4", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & n & "I4", True)(0).BackColor = Color.DodgerBlue) And _
                                (Me.Controls.Find("rtbCard" & n & "I5", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & n & "I5", True)(0).BackColor = Color.DodgerBlue) Then
                        Me.Controls.Find("rtbCard" & n & "B4", True)(0).BackColor = Color.DodgerBlue
                        Me.Controls.Find("rtbCard" & n & "B5", True)(0).BackColor = Color.DodgerBlue
                        Me.Controls.Find("rtbCard" & n & "I4", True)(0).BackColor = Color.DodgerBlue
                        Me.Controls.Find("rtbCard" & n & "I5", True)(0).BackColor = Color.DodgerBlue
                        flagJackpot = True
                    End If
                End If
            End If
        Next
    End Sub

    ''' <summary>
    ''' Calls four block checks one after another with no early exit, so a single call examines
    ''' every listed block on every registered card.
    ''' </summary>
    Private Sub TwistedPostageStamp()

        TwistedPostageStampTR()
        TwistedPostageStampTL()
        ' TwistedPostageStampBR shares its cells with TwistedPostageStampBRJackpot, so calling
        ' this method before TwistedPostageStampJackpot gives a completed G4, G5, O4, O5 block to
        ' flagBingo rather than flagJackpot.
        TwistedPostageStampBR()
        TwistedPostageStampBL()

    End Sub

    ''' <summary>
    ''' Runs the four jackpot checks in a fixed order; its order relative to TwistedPostageStamp
    ''' decides which flag a shared block raises, since only the first routine to find it unclaimed
    ''' repaints it.
    ''' </summary>
    Private Sub TwistedPostageStampJackpot()

        TwistedPostageStampTRJackpot()
        TwistedPostageStampTLJackpot()
        TwistedPostageStampBRJackpot()
        TwistedPostageStampBLJackpot()

    End Sub
#End Region

End Class
