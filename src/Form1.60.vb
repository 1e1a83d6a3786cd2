' Stamps a fixed thirteen-cell pattern onto registered bingo cards and raises a win flag. Each of
' the two methods walks cards 1 to 10. It finds the registration label and the card cells by name
' through Controls.Find. Cell BackColor is the only state it reads: Red and DodgerBlue both count
' as covered, and DodgerBlue across all thirteen cells means the pattern was already stamped. The
' methods differ only in which form field they set, flagBingo or flagJackpot, and neither method
' ever sets its flag back to False.
Partial Public Class Form1
    Inherits Form


    ''' <summary>
    ''' Handles the regular game: for a registered card whose thirteen pattern cells are all Red or
    ''' DodgerBlue, but not all DodgerBlue, it turns every pattern cell DodgerBlue and sets
    ''' flagBingo. Each lookup indexes the first match of a recursive Controls.Find, so every named
    ''' label and cell must exist, or an IndexOutOfRangeException is thrown.
    ''' </summary>
    Private Sub CupidsArrowTR()
        ' Card numbers 1 to 10 are joined into control names; for example, card 3 gives
        ' lblRegisterCard3 and rtbCard3B1. The label text must equal "Card Registered" exactly, so
        ' any other text means the card is never examined.
        For cardNo = 1 To 10
            'check if card is registered 
            If Controls.Find("lblRegisterCard" & cardNo, True)(0).Text = "Card Registered" Then
                'check if stamp is activated
                If Controls.Find("rtbCard" & cardNo & "B1", True)(0).BackColor = Color.DodgerBlue And
                    Controls.Find("rtbCard" & cardNo & "B5", True)(0).BackColor = Color.DodgerBlue And
                    Controls.Find("rtbCard" & cardNo & "I1", True)(0).BackColor = Color.DodgerBlue And
                    Controls.Find("rtbCard" & cardNo & "I4", True)(0).BackColor = Color.DodgerBlue And
                    Controls.Find("rtbCard" & cardNo & "N1", True)(0).BackColor = Color.DodgerBlue And
                    Controls.Find("rtbCard" & cardNo & "N3", True)(0).BackColor = Color.DodgerBlue And
                    Controls.Find("rtbCard" & cardNo & "G1", True)(0).BackColor = Color.DodgerBlue And
                    Controls.Find("rtbCard" & cardNo & "G2", True)(0).BackColor = Color.DodgerBlue And
                    Controls.Find("rtbCard" & cardNo & "O1", True)(0).BackColor = Color.DodgerBlue And
                    Controls.Find("rtbCard" & cardNo & "O2", True)(0).BackColor = Color.DodgerBlue And
                    Controls.Find("rtbCard" & cardNo & "O3", True)(0).BackColor = Color.DodgerBlue And
                    Controls.Find("rtbCard" & cardNo & "O4", True)(0).BackColor = Color.DodgerBlue And
                    Controls.Find("rtbCard" & cardNo & "O5", True)(0).BackColor = Color.DodgerBlue Then

                    ' A card whose thirteen cells are already all DodgerBlue was stamped on an
                    ' earlier pass; skipping it stops the same card from setting flagBingo again
                    ' on every call.
                    Continue For

                End If


                'forced stamp cupid patterns stopped since u have all numbers and and 2 blank
                If (Controls.Find("rtbCard" & cardNo & "B1", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & cardNo & "B1", True)(0).BackColor = Color.DodgerBlue) And
                    (Controls.Find("rtbCard" & cardNo & "B5", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & cardNo & "B5", True)(0).BackColor = Color.DodgerBlue) And
                    (Controls.Find("rtbCard" & cardNo & "I1", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & cardNo & "I1", True)(0).BackColor = Color.DodgerBlue) And
                    (Controls.Find("rtbCard" & cardNo & "I4", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & cardNo & "I4", True)(0).BackColor = Color.DodgerBlue) And
                    (Controls.Find("rtbCard" & cardNo & "N1", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & cardNo & "N1", True)(0).BackColor = Color.DodgerBlue) And
                    (Controls.Find("rtbCard" & cardNo & "N3", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & cardNo & "N3", True)(0).BackColor = Color.DodgerBlue) And
                    (Controls.Find("rtbCard" & cardNo & "G1", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & cardNo & "G1", True)(0).BackColor = Color.DodgerBlue) And
                    (Controls.Find("rtbCard" & cardNo & "G2", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & cardNo & "G2", True)(0).BackColor = Color.DodgerBlue) And
                    (Controls.Find("rtbCard" & cardNo & "O1", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & cardNo & "O1", True)(0).BackColor = Color.DodgerBlue) And
                    (Controls.Find("rtbCard" & cardNo & "O2", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & cardNo & "O2", True)(0).BackColor = Color.DodgerBlue) And
                    (Controls.Find("rtbCard" & cardNo & "O3", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & cardNo & "O3", True)(0).BackColor = Color.DodgerBlue) And
                    (Controls.Find("rtbCard" & cardNo & "O4", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & cardNo & "O4", True)(0).BackColor = Color.DodgerBlue) And
                    (Controls.Find("rtbCard" & cardNo & "O5", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & cardNo & "O5", True)(0).BackColor = Color.DodgerBlue) Then

                    ' Worked case: B1 is DodgerBlue and the other twelve cells are Red. The skip
                    ' test fails at B5, while this test passes, so all thirteen turn DodgerBlue
                    ' here and the next call skips the card. Any cell in a colour other than Red
                    ' or DodgerBlue blocks the stamp.
                    Controls.Find("rtbCard" & cardNo & "B1", True)(0).BackColor = Color.DodgerBlue
                    Controls.Find("rtbCard" & cardNo & "B5", True)(0).BackColor = Color.DodgerBlue
                    Controls.Find("rtbCard" & cardNo & "I1", True)(0).BackColor = Color.DodgerBlue
                    Controls.Find("rtbCard" & cardNo & "I4", True)(0).BackColor = Color.DodgerBlue
                    Controls.Find("rtbCard" & cardNo & "N1", True)(0).BackColor = Color.DodgerBlue
                    Controls.Find("rtbCard" & cardNo & "N3", True)(0).BackColor = Color.DodgerBlue
                    ' N3 alone also gets a DodgerBlue ForeColor, matching its new BackColor so its
                    ' text no longer stands out from the cell. No other cell's ForeColor changes.
                    Controls.Find("rtbCard" & cardNo & "N3", True)(0).ForeColor = Color.DodgerBlue
                    Controls.Find("rtbCard" & cardNo & "G1", True)(0).BackColor = Color.DodgerBlue
                    Controls.Find("rtbCard" & cardNo & "G2", True)(0).BackColor = Color.DodgerBlue
                    Controls.Find("rtbCard" & cardNo & "O1", True)(0).BackColor = Color.DodgerBlue
                    Controls.Find("rtbCard" & cardNo & "O2", True)(0).BackColor = Color.DodgerBlue
                    Controls.Find("rtbCard" & cardNo & "O3", True)(0).BackColor = Color.DodgerBlue
                    Controls.Find("rtbCard" & cardNo & "O4", True)(0).BackColor = Color.DodgerBlue
                    Controls.Find("rtbCard" & cardNo & "O5", True)(0).BackColor = Color.DodgerBlue


                    ' flagBingo is only ever set True here, once per newly stamped card; several
                    ' cards stamped in one pass still leave a single True value.
                    flagBingo = True

                End If
            End If
        Next

    End Sub


    ''' <summary>
    ''' Applies the same test and stamp as CupidsArrowTR, cell for cell, but a match sets
    ''' flagJackpot instead of flagBingo. Both passes read and write the same cell colours, so a
    ''' card stamped by either method is all DodgerBlue and is skipped by both afterwards.
    ''' </summary>
    Private Sub CupidsArrowTRJackpot()
        ' Registration is read from the same lblRegisterCard labels, so card numbering and the
        ' exact "Card Registered" text rule match the regular pass.
        For cardNo = 1 To 10
            'check if card is registered 
            If Controls.Find("lblRegisterCard" & cardNo, True)(0).Text = "Card Registered" Then
                'check if stamp is activated
                If Controls.Find("rtbCard" & cardNo & "B1", True)(0).BackColor = Color.DodgerBlue And
                    Controls.Find("rtbCard" & cardNo & "B5", True)(0).BackColor = Color.DodgerBlue And
                    Controls.Find("rtbCard" & cardNo & "I1", True)(0).BackColor = Color.DodgerBlue And
                    Controls.Find("rtbCard" & cardNo & "I4", True)(0).BackColor = Color.DodgerBlue And
                    Controls.Find("rtbCard" & cardNo & "N1", True)(0).BackColor = Color.DodgerBlue And
                    Controls.Find("rtbCard" & cardNo & "N3", True)(0).BackColor = Color.DodgerBlue And
                    Controls.Find("rtbCard" & cardNo & "G1", True)(0).BackColor = Color.DodgerBlue And
                    Controls.Find("rtbCard" & cardNo & "G2", True)(0).BackColor = Color.DodgerBlue And
                    Controls.Find("rtbCard" & cardNo & "O1", True)(0).BackColor = Color.DodgerBlue And
                    Controls.Find("rtbCard" & cardNo & "O2", True)(0).BackColor = Color.DodgerBlue And
                    Controls.Find("rtbCard" & cardNo & "O3", True)(0).BackColor = Color.DodgerBlue And
                    Controls.Find("rtbCard" & cardNo & "O4", True)(0).BackColor = Color.DodgerBlue And
                    Controls.Find("rtbCard" & cardNo & "O5", True)(0).BackColor = Color.DodgerBlue Then

                    ' Skipping already-stamped cards keeps flagJackpot from being set again for a
                    ' pattern that was stamped earlier, including one stamped by CupidsArrowTR.
                    Continue For

                End If


                'forced stamp cupid patterns stopped since u have all numbers and and 2 blank
                If (Controls.Find("rtbCard" & cardNo & "B1", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & cardNo & "B1", True)(0).BackColor = Color.DodgerBlue) And
                    (Controls.Find("rtbCard" & cardNo & "B5", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & cardNo & "B5", True)(0).BackColor = Color.DodgerBlue) And
                    (Controls.Find("rtbCard" & cardNo & "I1", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & cardNo & "I1", True)(0).BackColor = Color.DodgerBlue) And
                    (Controls.Find("rtbCard" & cardNo & "I4", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & cardNo & "I4", True)(0).BackColor = Color.DodgerBlue) And
                    (Controls.Find("rtbCard" & cardNo & "N1", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & cardNo & "N1", True)(0).BackColor = Color.DodgerBlue) And
                    (Controls.Find("rtbCard" & cardNo & "N3", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & cardNo & "N3", True)(0).BackColor = Color.DodgerBlue) And
                    (Controls.Find("rtbCard" & cardNo & "G1", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & cardNo & "G1", True)(0).BackColor = Color.DodgerBlue) And
                    (Controls.Find("rtbCard" & cardNo & "G2", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & cardNo & "G2", True)(0).BackColor = Color.DodgerBlue) And
                    (Controls.Find("rtbCard" & cardNo & "O1", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & cardNo & "O1", True)(0).BackColor = Color.DodgerBlue) And
                    (Controls.Find("rtbCard" & cardNo & "O2", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & cardNo & "O2", True)(0).BackColor = Color.DodgerBlue) And
                    (Controls.Find("rtbCard" & cardNo & "O3", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & cardNo & "O3", True)(0).BackColor = Color.DodgerBlue) And
                    (Controls.Find("rtbCard" & cardNo & "O4", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & cardNo & "O4", True)(0).BackColor = Color.DodgerBlue) And
                    (Controls.Find("rtbCard" & cardNo & "O5", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & cardNo & "O5", True)(0).BackColor = Color.DodgerBlue) Then

                    ' Any mix of Red and DodgerBlue over the thirteen cells, short of all
                    ' DodgerBlue, reaches this point; for example, thirteen Red cells become
                    ' thirteen DodgerBlue cells.
                    Controls.Find("rtbCard" & cardNo & "B1", True)(0).BackColor = Color.DodgerBlue
                    Controls.Find("rtbCard" & cardNo & "B5", True)(0).BackColor = Color.DodgerBlue
                    Controls.Find("rtbCard" & cardNo & "I1", True)(0).BackColor = Color.DodgerBlue
                    Controls.Find("rtbCard" & cardNo & "I4", True)(0).BackColor = Color.DodgerBlue
                    Controls.Find("rtbCard" & cardNo & "N1", True)(0).BackColor = Color.DodgerBlue
                    Controls.Find("rtbCard" & cardNo & "N3", True)(0).BackColor = Color.DodgerBlue
                    ' As in the regular pass, only N3 has its text colour set to its background
                    ' colour.
                    Controls.Find("rtbCard" & cardNo & "N3", True)(0).ForeColor = Color.DodgerBlue
                    Controls.Find("rtbCard" & cardNo & "G1", True)(0).BackColor = Color.DodgerBlue
                    Controls.Find("rtbCard" & cardNo & "G2", True)(0).BackColor = Color.DodgerBlue
                    Controls.Find("rtbCard" & cardNo & "O1", True)(0).BackColor = Color.DodgerBlue
                    Controls.Find("rtbCard" & cardNo & "O2", True)(0).BackColor = Color.DodgerBlue
                    Controls.Find("rtbCard" & cardNo & "O3", True)(0).BackColor = Color.DodgerBlue
                    Controls.Find("rtbCard" & cardNo & "O4", True)(0).BackColor = Color.DodgerBlue
                    Controls.Find("rtbCard" & cardNo & "O5", True)(0).BackColor = Color.DodgerBlue


                    ' Set once for each newly stamped card and never cleared in this method, so a
                    ' True left from an earlier call stays True even when no card matches now.
                    flagJackpot = True

                End If
            End If
        Next

    End Sub

End Class
