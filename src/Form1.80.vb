' Scans the ten computer opponents' bingo cards for plus-shaped groups of five marked cells,
' repaints each such group in DodgerBlue and raises the shared flagJackpot field. Each cell is a
' control named "rtbCard", then the card number, then a column letter (B, I, N, G or O), then a
' row digit from 1 to 5. A cell's state is read only from its BackColor, and Red or DodgerBlue
' counts as marked. Every label and cell is reached through Controls.Find on a built name, so the
' form must already hold a control for each name built here. The method never sets flagJackpot
' back to False.
Partial Public Class Form1
    Inherits Form


    ''' <summary>
    ''' Tests nine plus shapes on each registered card, centred on the I, N and G columns in rows 2
    ''' to 4. Each shape is the centre cell, the cells above and below it in the same column, and
    ''' the cells on its row in the two neighbouring columns. Each test has an empty Then for a
    ''' shape that is already all DodgerBlue, so such a shape is left alone. The ElseIf repaints a
    ''' shape whose five cells are each Red or DodgerBlue. Repainting only turns marked cells blue,
    ''' so the order of the nine tests does not change which shapes qualify.
    ''' </summary>
    Private Sub MiniPlusJackpot()

        ' x is the card number and goes into every control name; for example, x = 7 gives
        ' "lblRegisterCard7" and "rtbCard7N3".
        Dim x As Integer

        For x = 1 To 10 ' the first loop is to cycle through the 10 card (The Computer opponents)

            ' Passing True makes Controls.Find search nested containers too, and indexing with (0)
            ' throws if no control has that name. A label holding any other text, including a
            ' different spelling or case, skips all nine tests for this card.
            If Controls.Find("lblRegisterCard" & x, True)(0).Text = "Card Registered" Then  'first we should check that the card is registered

                'This block will check the B column only if the other numbers of column are marked.

                If Controls.Find("rtbCard" & x & "B2", True)(0).BackColor = Color.DodgerBlue And
       Controls.Find("rtbCard" & x & "I1", True)(0).BackColor = Color.DodgerBlue And
       Controls.Find("rtbCard" & x & "I2", True)(0).BackColor = Color.DodgerBlue And
       Controls.Find("rtbCard" & x & "I3", True)(0).BackColor = Color.DodgerBlue And
       Controls.Find("rtbCard" & x & "N2", True)(0).BackColor = Color.DodgerBlue Then

                    'If all the other numbers of the card column aren't blue then
                ElseIf (Controls.Find("rtbCard" & x & "B2", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & x & "B2", True)(0).BackColor = Color.DodgerBlue) And
     (Controls.Find("rtbCard" & x & "I1", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & x & "I1", True)(0).BackColor = Color.DodgerBlue) And
     (Controls.Find("rtbCard" & x & "I2", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & x & "I2", True)(0).BackColor = Color.DodgerBlue) And
     (Controls.Find("rtbCard" & x & "I3", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & x & "I3", True)(0).BackColor = Color.DodgerBlue) And
     (Controls.Find("rtbCard" & x & "N2", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & x & "N2", True)(0).BackColor = Color.DodgerBlue) Then


                    ' This branch runs only when at least one of the five cells is Red, because
                    ' the all-blue case took the empty Then above. For example, B2 Red with the
                    ' other four already blue still qualifies, and B2 turns blue.
                    Controls.Find("rtbCard" & x & "B2", True)(0).BackColor = Color.DodgerBlue  'check if the number column is already
                    Controls.Find("rtbCard" & x & "I1", True)(0).BackColor = Color.DodgerBlue 'marked and if not mark it
                    Controls.Find("rtbCard" & x & "I2", True)(0).BackColor = Color.DodgerBlue
                    Controls.Find("rtbCard" & x & "I3", True)(0).BackColor = Color.DodgerBlue
                    Controls.Find("rtbCard" & x & "N2", True)(0).BackColor = Color.DodgerBlue
                    ' The flag is set only after a repaint, so a shape that was already all blue
                    ' before this call leaves flagJackpot as it was.
                    flagJackpot = True

                End If


                ' The second shape is centred on N2, with I2 and G2 on row 2 and N1 and N3 above
                ' and below. In VB, And and Or evaluate both operands, so every Find in these
                ' conditions runs even after one comparison has already failed.
                If Controls.Find("rtbCard" & x & "I2", True)(0).BackColor = Color.DodgerBlue And
                   Controls.Find("rtbCard" & x & "N1", True)(0).BackColor = Color.DodgerBlue And
                   Controls.Find("rtbCard" & x & "N2", True)(0).BackColor = Color.DodgerBlue And
                   Controls.Find("rtbCard" & x & "N3", True)(0).BackColor = Color.DodgerBlue And
                   Controls.Find("rtbCard" & x & "G2", True)(0).BackColor = Color.DodgerBlue Then
                ElseIf (Controls.Find("rtbCard" & x & "I2", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & x & "I2", True)(0).BackColor = Color.DodgerBlue) And
                 (Controls.Find("rtbCard" & x & "N1", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & x & "N1", True)(0).BackColor = Color.DodgerBlue) And
                 (Controls.Find("rtbCard" & x & "N2", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & x & "N2", True)(0).BackColor = Color.DodgerBlue) And
                 (Controls.Find("rtbCard" & x & "N3", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & x & "N3", True)(0).BackColor = Color.DodgerBlue) And
                 (Controls.Find("rtbCard" & x & "G2", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & x & "G2", True)(0).BackColor = Color.DodgerBlue) Then

                    ' Worked example: on card 3, with I2, N1, N3 and G2 Red and N2 DodgerBlue, the
                    ' first test fails and the ElseIf passes. All five cells then turn DodgerBlue
                    ' and flagJackpot becomes True. If N1 were any colour other than Red or
                    ' DodgerBlue, nothing in this shape would change.
                    Controls.Find("rtbCard" & x & "I2", True)(0).BackColor = Color.DodgerBlue
                    Controls.Find("rtbCard" & x & "N1", True)(0).BackColor = Color.DodgerBlue
                    Controls.Find("rtbCard" & x & "N2", True)(0).BackColor = Color.DodgerBlue
                    Controls.Find("rtbCard" & x & "N3", True)(0).BackColor = Color.DodgerBlue
                    ' N3 also gets its ForeColor set to DodgerBlue, the same as its new
                    ' background, so its text no longer shows against it. The five shapes that
                    ' include N3 (centred on N2, I3, N3, G3 and N4) all do this. The four centred
                    ' on I2, G2, I4 and G4 never touch N3.
                    Controls.Find("rtbCard" & x & "N3", True)(0).ForeColor = Color.DodgerBlue
                    Controls.Find("rtbCard" & x & "G2", True)(0).BackColor = Color.DodgerBlue
                    flagJackpot = True
                End If
                ' The third shape is centred on G2, with N2 and O2 on row 2 and G1 and G3 in
                ' column G. These comparisons use System.Drawing.Color equality, which also
                ' compares whether the colour is a named one. A cell painted with an ARGB value
                ' equal to Red or DodgerBlue, but not created as that named colour, would not
                ' count as marked.
                If Controls.Find("rtbCard" & x & "N2", True)(0).BackColor = Color.DodgerBlue And
               Controls.Find("rtbCard" & x & "G1", True)(0).BackColor = Color.DodgerBlue And
               Controls.Find("rtbCard" & x & "G2", True)(0).BackColor = Color.DodgerBlue And
               Controls.Find("rtbCard" & x & "G3", True)(0).BackColor = Color.DodgerBlue And
               Controls.Find("rtbCard" & x & "O2", True)(0).BackColor = Color.DodgerBlue Then

                ElseIf (Controls.Find("rtbCard" & x & "N2", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & x & "N2", True)(0).BackColor = Color.DodgerBlue) And
                       (Controls.Find("rtbCard" & x & "G1", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & x & "G1", True)(0).BackColor = Color.DodgerBlue) And
                       (Controls.Find("rtbCard" & x & "G2", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & x & "G2", True)(0).BackColor = Color.DodgerBlue) And
                       (Controls.Find("rtbCard" & x & "G3", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & x & "G3", True)(0).BackColor = Color.DodgerBlue) And
                       (Controls.Find("rtbCard" & x & "O2", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & x & "O2", True)(0).BackColor = Color.DodgerBlue) Then

                    ' N2 is shared with the first two shapes, so a cell turned blue there already
                    ' counts as marked here, and a cell turned blue here counts for the later
                    ' N3-centred shape.
                    Controls.Find("rtbCard" & x & "N2", True)(0).BackColor = Color.DodgerBlue
                    Controls.Find("rtbCard" & x & "G1", True)(0).BackColor = Color.DodgerBlue
                    Controls.Find("rtbCard" & x & "G2", True)(0).BackColor = Color.DodgerBlue
                    Controls.Find("rtbCard" & x & "G3", True)(0).BackColor = Color.DodgerBlue
                    Controls.Find("rtbCard" & x & "O2", True)(0).BackColor = Color.DodgerBlue
                    ' The flag is a single value for the whole form, so it records only that some
                    ' card gained a new shape, not which card or which shape.
                    flagJackpot = True
                End If

                ' The fourth shape is centred on I3, with B3 and N3 on row 3 and I2 and I4 in
                ' column I.
                If Controls.Find("rtbCard" & x & "B3", True)(0).BackColor = Color.DodgerBlue And
               Controls.Find("rtbCard" & x & "I2", True)(0).BackColor = Color.DodgerBlue And
               Controls.Find("rtbCard" & x & "I3", True)(0).BackColor = Color.DodgerBlue And
               Controls.Find("rtbCard" & x & "I4", True)(0).BackColor = Color.DodgerBlue And
               Controls.Find("rtbCard" & x & "N3", True)(0).BackColor = Color.DodgerBlue Then

                ElseIf (Controls.Find("rtbCard" & x & "B3", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & x & "B3", True)(0).BackColor = Color.DodgerBlue) And
                        (Controls.Find("rtbCard" & x & "I2", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & x & "I2", True)(0).BackColor = Color.DodgerBlue) And
                        (Controls.Find("rtbCard" & x & "I3", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & x & "I3", True)(0).BackColor = Color.DodgerBlue) And
                        (Controls.Find("rtbCard" & x & "I4", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & x & "I4", True)(0).BackColor = Color.DodgerBlue) And
                        (Controls.Find("rtbCard" & x & "N3", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & x & "N3", True)(0).BackColor = Color.DodgerBlue) Then

                    ' Example: B3, I3, I4 and N3 Red plus I2 already blue from the first shape
                    ' qualify together, since a blue cell counts the same as a red one.
                    Controls.Find("rtbCard" & x & "B3", True)(0).BackColor = Color.DodgerBlue
                    Controls.Find("rtbCard" & x & "I2", True)(0).BackColor = Color.DodgerBlue
                    Controls.Find("rtbCard" & x & "I3", True)(0).BackColor = Color.DodgerBlue
                    Controls.Find("rtbCard" & x & "I4", True)(0).BackColor = Color.DodgerBlue
                    Controls.Find("rtbCard" & x & "N3", True)(0).BackColor = Color.DodgerBlue
                    ' This is the same ForeColor change on N3 as in the N2-centred shape;
                    ' repeating it has no further effect when that shape already applied it.
                    Controls.Find("rtbCard" & x & "N3", True)(0).ForeColor = Color.DodgerBlue
                    flagJackpot = True
                End If

                ' The fifth shape is centred on N3 itself, with I3 and G3 on the row and N2 and N4
                ' in column N. It shares at least one cell with each of the other eight shapes, so
                ' repainting it can complete parts of any of them.
                If Controls.Find("rtbCard" & x & "I3", True)(0).BackColor = Color.DodgerBlue And
               Controls.Find("rtbCard" & x & "N2", True)(0).BackColor = Color.DodgerBlue And
               Controls.Find("rtbCard" & x & "N3", True)(0).BackColor = Color.DodgerBlue And
               Controls.Find("rtbCard" & x & "N4", True)(0).BackColor = Color.DodgerBlue And
               Controls.Find("rtbCard" & x & "G3", True)(0).BackColor = Color.DodgerBlue Then

                ElseIf (Controls.Find("rtbCard" & x & "I3", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & x & "I3", True)(0).BackColor = Color.DodgerBlue) And
                        (Controls.Find("rtbCard" & x & "N2", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & x & "N2", True)(0).BackColor = Color.DodgerBlue) And
                        (Controls.Find("rtbCard" & x & "N3", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & x & "N3", True)(0).BackColor = Color.DodgerBlue) And
                        (Controls.Find("rtbCard" & x & "N4", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & x & "N4", True)(0).BackColor = Color.DodgerBlue) And
                        (Controls.Find("rtbCard" & x & "G3", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & x & "G3", True)(0).BackColor = Color.DodgerBlue) Then

                    ' Reached only if some of I3, N2, N3, N4 or G3 is Red and none is any colour
                    ' other than Red or DodgerBlue.
                    Controls.Find("rtbCard" & x & "I3", True)(0).BackColor = Color.DodgerBlue
                    Controls.Find("rtbCard" & x & "N2", True)(0).BackColor = Color.DodgerBlue
                    Controls.Find("rtbCard" & x & "N3", True)(0).BackColor = Color.DodgerBlue
                    Controls.Find("rtbCard" & x & "N3", True)(0).ForeColor = Color.DodgerBlue
                    Controls.Find("rtbCard" & x & "N4", True)(0).BackColor = Color.DodgerBlue
                    Controls.Find("rtbCard" & x & "G3", True)(0).BackColor = Color.DodgerBlue
                    ' With several overlapping shapes qualifying on one card, the flag is simply
                    ' set True again each time; nothing counts how many shapes were found.
                    flagJackpot = True
                End If

                ' The sixth shape is centred on G3, with N3 and O3 on row 3 and G2 and G4 in
                ' column G.
                If Controls.Find("rtbCard" & x & "N3", True)(0).BackColor = Color.DodgerBlue And
               Controls.Find("rtbCard" & x & "G2", True)(0).BackColor = Color.DodgerBlue And
               Controls.Find("rtbCard" & x & "G3", True)(0).BackColor = Color.DodgerBlue And
               Controls.Find("rtbCard" & x & "G4", True)(0).BackColor = Color.DodgerBlue And
               Controls.Find("rtbCard" & x & "O3", True)(0).BackColor = Color.DodgerBlue Then

                ElseIf (Controls.Find("rtbCard" & x & "N3", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & x & "N3", True)(0).BackColor = Color.DodgerBlue) And
                        (Controls.Find("rtbCard" & x & "G2", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & x & "G2", True)(0).BackColor = Color.DodgerBlue) And
                        (Controls.Find("rtbCard" & x & "G3", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & x & "G3", True)(0).BackColor = Color.DodgerBlue) And
                        (Controls.Find("rtbCard" & x & "G4", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & x & "G4", True)(0).BackColor = Color.DodgerBlue) And
                        (Controls.Find("rtbCard" & x & "O3", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & x & "O3", True)(0).BackColor = Color.DodgerBlue) Then

                    ' Example: N3 blue from an earlier shape, with G2, G3, G4 and O3 Red,
                    ' qualifies, so all five become DodgerBlue and N3 keeps its hidden text.
                    Controls.Find("rtbCard" & x & "N3", True)(0).BackColor = Color.DodgerBlue
                    Controls.Find("rtbCard" & x & "N3", True)(0).ForeColor = Color.DodgerBlue
                    Controls.Find("rtbCard" & x & "G2", True)(0).BackColor = Color.DodgerBlue
                    Controls.Find("rtbCard" & x & "G3", True)(0).BackColor = Color.DodgerBlue
                    Controls.Find("rtbCard" & x & "G4", True)(0).BackColor = Color.DodgerBlue
                    Controls.Find("rtbCard" & x & "O3", True)(0).BackColor = Color.DodgerBlue
                    ' Shapes already repainted earlier in this pass stay blue, so a later call
                    ' finds them in the empty Then branch and does not set the flag for them
                    ' again.
                    flagJackpot = True
                End If

                ' The seventh shape is centred on I4, with B4 and N4 on row 4 and I3 and I5 in
                ' column I. It is one of the four shapes that leave N3 untouched.
                If Controls.Find("rtbCard" & x & "B4", True)(0).BackColor = Color.DodgerBlue And
           Controls.Find("rtbCard" & x & "I3", True)(0).BackColor = Color.DodgerBlue And
           Controls.Find("rtbCard" & x & "I4", True)(0).BackColor = Color.DodgerBlue And
           Controls.Find("rtbCard" & x & "I5", True)(0).BackColor = Color.DodgerBlue And
           Controls.Find("rtbCard" & x & "N4", True)(0).BackColor = Color.DodgerBlue Then

                ElseIf (Controls.Find("rtbCard" & x & "B4", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & x & "B4", True)(0).BackColor = Color.DodgerBlue) And
                        (Controls.Find("rtbCard" & x & "I3", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & x & "I3", True)(0).BackColor = Color.DodgerBlue) And
                        (Controls.Find("rtbCard" & x & "I4", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & x & "I4", True)(0).BackColor = Color.DodgerBlue) And
                        (Controls.Find("rtbCard" & x & "I5", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & x & "I5", True)(0).BackColor = Color.DodgerBlue) And
                        (Controls.Find("rtbCard" & x & "N4", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & x & "N4", True)(0).BackColor = Color.DodgerBlue) Then

                    ' All five cells turn DodgerBlue, including I3 and N4, which the N3-centred
                    ' shape also uses.
                    Controls.Find("rtbCard" & x & "B4", True)(0).BackColor = Color.DodgerBlue
                    Controls.Find("rtbCard" & x & "I3", True)(0).BackColor = Color.DodgerBlue
                    Controls.Find("rtbCard" & x & "I4", True)(0).BackColor = Color.DodgerBlue
                    Controls.Find("rtbCard" & x & "I5", True)(0).BackColor = Color.DodgerBlue
                    Controls.Find("rtbCard" & x & "N4", True)(0).BackColor = Color.DodgerBlue
                    flagJackpot = True
                End If

                ' The eighth shape is centred on N4, with I4 and G4 on row 4 and N3 and N5 in
                ' column N.
                If Controls.Find("rtbCard" & x & "I4", True)(0).BackColor = Color.DodgerBlue And
               Controls.Find("rtbCard" & x & "N3", True)(0).BackColor = Color.DodgerBlue And
               Controls.Find("rtbCard" & x & "N4", True)(0).BackColor = Color.DodgerBlue And
               Controls.Find("rtbCard" & x & "N5", True)(0).BackColor = Color.DodgerBlue And
               Controls.Find("rtbCard" & x & "G4", True)(0).BackColor = Color.DodgerBlue Then

                ElseIf (Controls.Find("rtbCard" & x & "I4", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & x & "I4", True)(0).BackColor = Color.DodgerBlue) And
                        (Controls.Find("rtbCard" & x & "N3", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & x & "N3", True)(0).BackColor = Color.DodgerBlue) And
                        (Controls.Find("rtbCard" & x & "N4", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & x & "N4", True)(0).BackColor = Color.DodgerBlue) And
                        (Controls.Find("rtbCard" & x & "N5", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & x & "N5", True)(0).BackColor = Color.DodgerBlue) And
                        (Controls.Find("rtbCard" & x & "G4", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & x & "G4", True)(0).BackColor = Color.DodgerBlue) Then

                    ' Example: I4 Red, N3 blue, N4 Red, N5 Red and G4 white: the G4 check fails,
                    ' so this shape is not repainted and the flag is not set by it.
                    Controls.Find("rtbCard" & x & "I4", True)(0).BackColor = Color.DodgerBlue
                    Controls.Find("rtbCard" & x & "N3", True)(0).BackColor = Color.DodgerBlue
                    Controls.Find("rtbCard" & x & "N3", True)(0).ForeColor = Color.DodgerBlue
                    Controls.Find("rtbCard" & x & "N4", True)(0).BackColor = Color.DodgerBlue
                    Controls.Find("rtbCard" & x & "N5", True)(0).BackColor = Color.DodgerBlue
                    Controls.Find("rtbCard" & x & "G4", True)(0).BackColor = Color.DodgerBlue
                    flagJackpot = True
                End If

                ' The last shape is centred on G4, with N4 and O4 on row 4 and G3 and G5 in column
                ' G. After it, the loop moves to the next card, and no card's result affects
                ' another card.
                If Controls.Find("rtbCard" & x & "N4", True)(0).BackColor = Color.DodgerBlue And
                   Controls.Find("rtbCard" & x & "G3", True)(0).BackColor = Color.DodgerBlue And
                   Controls.Find("rtbCard" & x & "G4", True)(0).BackColor = Color.DodgerBlue And
                   Controls.Find("rtbCard" & x & "G5", True)(0).BackColor = Color.DodgerBlue And
                   Controls.Find("rtbCard" & x & "O4", True)(0).BackColor = Color.DodgerBlue Then

                ElseIf (Controls.Find("rtbCard" & x & "N4", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & x & "N4", True)(0).BackColor = Color.DodgerBlue) And
                        (Controls.Find("rtbCard" & x & "G3", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & x & "G3", True)(0).BackColor = Color.DodgerBlue) And
                        (Controls.Find("rtbCard" & x & "G4", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & x & "G4", True)(0).BackColor = Color.DodgerBlue) And
                        (Controls.Find("rtbCard" & x & "G5", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & x & "G5", True)(0).BackColor = Color.DodgerBlue) And
                        (Controls.Find("rtbCard" & x & "O4", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & x & "O4", True)(0).BackColor = Color.DodgerBlue) Then

                    ' Same repaint rule as the other eight shapes. G3 and N4 here are shared with
                    ' the N3-, G3- and N4-centred shapes.
                    Controls.Find("rtbCard" & x & "N4", True)(0).BackColor = Color.DodgerBlue
                    Controls.Find("rtbCard" & x & "G3", True)(0).BackColor = Color.DodgerBlue
                    Controls.Find("rtbCard" & x & "G4", True)(0).BackColor = Color.DodgerBlue
                    Controls.Find("rtbCard" & x & "G5", True)(0).BackColor = Color.DodgerBlue
                    Controls.Find("rtbCard" & x & "O4", True)(0).BackColor = Color.DodgerBlue
                    ' When the loop ends, flagJackpot is True if any shape on any of the ten cards
                    ' was repainted during this call. It stays True across calls, since nothing
                    ' here resets it.
                    flagJackpot = True
                End If

            End If


        Next
    End Sub

End Class
