' For each of ten cards, scans a 5 by 5 grid of cells for nine seven-cell H shapes. When every
' cell of a shape is Red or DodgerBlue, but not every cell is already DodgerBlue, it repaints the
' whole shape DodgerBlue and sets flagJackpot. Each cell is a control named "rtbCard" plus the
' card number, a column letter (B, I, N, G or O) and a row from 1 to 5. Every access looks the
' cell up again through Controls.Find, so the grid's whole state is held in the controls' colours.
' The nine shapes come from three column placements (B-I-N, I-N-G, N-G-O), each tried at rows 1-3,
' then 2-4, then 3-5, in that fixed order for each card.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Returns nothing: its only results are the back and fore colours it writes and flagJackpot.
    ''' VB's And and Or do not short-circuit, so every Controls.Find in a condition runs even after
    ''' an earlier term is already False. A cell control that is missing therefore throws even when
    ''' another cell has already ruled the shape out.
    ''' </summary>
    Private Sub MiniHJackpot()

        ' Card numbers 1 to 10 are joined straight into the control names. For example, x = 10
        ' gives "rtbCard10B1" and x = 1 gives "rtbCard1B1". The column letter always follows the
        ' digits, so the names of different cards cannot collide. Cards above 10 are never
        ' scanned.
        For x = 1 To 10

            ' Controls.Find with True also searches nested containers, and (0) takes the first
            ' match. If no control has the name, Find returns an empty array and the index throws,
            ' so every card from 1 to 10 needs its label and all its grid cells. A card whose
            ' label text differs at all from "Card Registered" is skipped entirely, and none of
            ' its cells are read.
            If Me.Controls.Find("lblRegisterCard" & x, True)(0).Text = "Card Registered" Then

                'MinH
                'for capicua , inclined diagonal and inverted capicua
                If Me.Controls.Find("rtbCard" & x & "B1", True)(0).BackColor = Color.DodgerBlue And
                Me.Controls.Find("rtbCard" & x & "B2", True)(0).BackColor = Color.DodgerBlue And
                Me.Controls.Find("rtbCard" & x & "B3", True)(0).BackColor = Color.DodgerBlue And
                Me.Controls.Find("rtbCard" & x & "I2", True)(0).BackColor = Color.DodgerBlue And
                Me.Controls.Find("rtbCard" & x & "N1", True)(0).BackColor = Color.DodgerBlue And
                Me.Controls.Find("rtbCard" & x & "N2", True)(0).BackColor = Color.DodgerBlue And
                Me.Controls.Find("rtbCard" & x & "N3", True)(0).BackColor = Color.DodgerBlue Then
                ElseIf (Me.Controls.Find("rtbCard" & x & "B1", True)(0).BackColor = Color.Red Or
                Me.Controls.Find("rtbCard" & x & "B1", True)(0).BackColor = Color.DodgerBlue) And
                (Me.Controls.Find("rtbCard" & x & "B2", True)(0).BackColor = Color.Red Or
                 Me.Controls.Find("rtbCard" & x & "B2", True)(0).BackColor = Color.DodgerBlue) And
                (Me.Controls.Find("rtbCard" & x & "B3", True)(0).BackColor = Color.Red Or
                 Me.Controls.Find("rtbCard" & x & "B3", True)(0).BackColor = Color.DodgerBlue) And
                (Me.Controls.Find("rtbCard" & x & "I2", True)(0).BackColor = Color.Red Or
                 Me.Controls.Find("rtbCard" & x & "I2", True)(0).BackColor = Color.DodgerBlue) And
                (Me.Controls.Find("rtbCard" & x & "N1", True)(0).BackColor = Color.Red Or
                 Me.Controls.Find("rtbCard" & x & "N1", True)(0).BackColor = Color.DodgerBlue) And
                (Me.Controls.Find("rtbCard" & x & "N2", True)(0).BackColor = Color.Red Or
                 Me.Controls.Find("rtbCard" & x & "N2", True)(0).BackColor = Color.DodgerBlue) And
                (Me.Controls.Find("rtbCard" & x & "N3", True)(0).BackColor = Color.Red Or
                 Me.Controls.Find("rtbCard" & x & "N3", True)(0).BackColor = Color.DodgerBlue) Then

                    ' First shape, columns B-I-N at rows 1-3: bars B1-B3 and N1-N3, joined by I2.
                    ' The first If has an empty body, so a shape whose seven cells are already
                    ' DodgerBlue is left alone and flagJackpot is not touched. Only the ElseIf
                    ' repaints. Take B1 Red, B2 Blue, B3 Red, I2 Red, N1 Red, N2 Blue, N3 Red. The
                    ' first test fails at B1 and the ElseIf passes, so all seven cells turn
                    ' DodgerBlue. If I2 were any other colour, both tests would fail and nothing
                    ' would change.
                    Me.Controls.Find("rtbCard" & x & "B1", True)(0).BackColor = Color.DodgerBlue
                    Me.Controls.Find("rtbCard" & x & "B2", True)(0).BackColor = Color.DodgerBlue
                    Me.Controls.Find("rtbCard" & x & "B3", True)(0).BackColor = Color.DodgerBlue
                    Me.Controls.Find("rtbCard" & x & "I2", True)(0).BackColor = Color.DodgerBlue
                    Me.Controls.Find("rtbCard" & x & "N1", True)(0).BackColor = Color.DodgerBlue
                    Me.Controls.Find("rtbCard" & x & "N2", True)(0).BackColor = Color.DodgerBlue
                    Me.Controls.Find("rtbCard" & x & "N3", True)(0).BackColor = Color.DodgerBlue
                    ' N3 is the grid's centre cell. Whenever a completed shape includes it, its
                    ' ForeColor is set to the same DodgerBlue as its back colour, so its text
                    ' takes on the background colour. Shapes that do not contain N3 leave its
                    ' ForeColor unchanged.
                    Me.Controls.Find("rtbCard" & x & "N3", True)(0).ForeColor = Color.DodgerBlue

                    ' flagJackpot is only ever set to True in this method, never cleared. Its
                    ' value after a call shows whether at least one shape was newly completed, on
                    ' any card, in this or any earlier call that nothing has since reset.
                    flagJackpot = True
                End If

                'for horizontal
                If Me.Controls.Find("rtbCard" & x & "I1", True)(0).BackColor = Color.DodgerBlue And
                Me.Controls.Find("rtbCard" & x & "I2", True)(0).BackColor = Color.DodgerBlue And
                Me.Controls.Find("rtbCard" & x & "I3", True)(0).BackColor = Color.DodgerBlue And
                Me.Controls.Find("rtbCard" & x & "N2", True)(0).BackColor = Color.DodgerBlue And
                Me.Controls.Find("rtbCard" & x & "G1", True)(0).BackColor = Color.DodgerBlue And
                Me.Controls.Find("rtbCard" & x & "G2", True)(0).BackColor = Color.DodgerBlue And
                Me.Controls.Find("rtbCard" & x & "G3", True)(0).BackColor = Color.DodgerBlue Then
                ElseIf (Me.Controls.Find("rtbCard" & x & "I1", True)(0).BackColor = Color.Red Or
                Me.Controls.Find("rtbCard" & x & "I1", True)(0).BackColor = Color.DodgerBlue) And
                (Me.Controls.Find("rtbCard" & x & "I2", True)(0).BackColor = Color.Red Or
                 Me.Controls.Find("rtbCard" & x & "I2", True)(0).BackColor = Color.DodgerBlue) And
                (Me.Controls.Find("rtbCard" & x & "I3", True)(0).BackColor = Color.Red Or
                 Me.Controls.Find("rtbCard" & x & "I3", True)(0).BackColor = Color.DodgerBlue) And
                (Me.Controls.Find("rtbCard" & x & "N2", True)(0).BackColor = Color.Red Or
                 Me.Controls.Find("rtbCard" & x & "N2", True)(0).BackColor = Color.DodgerBlue) And
                (Me.Controls.Find("rtbCard" & x & "G1", True)(0).BackColor = Color.Red Or
                 Me.Controls.Find("rtbCard" & x & "G1", True)(0).BackColor = Color.DodgerBlue) And
                (Me.Controls.Find("rtbCard" & x & "G2", True)(0).BackColor = Color.Red Or
                 Me.Controls.Find("rtbCard" & x & "G2", True)(0).BackColor = Color.DodgerBlue) And
                (Me.Controls.Find("rtbCard" & x & "G3", True)(0).BackColor = Color.Red Or
                 Me.Controls.Find("rtbCard" & x & "G3", True)(0).BackColor = Color.DodgerBlue) Then

                    ' Second shape, columns I-N-G at rows 1-3: bars I1-I3 and G1-G3, joined by N2.
                    ' It shares I2 and N2 with the first shape. Both colours count toward every
                    ' shape, so the first shape's repaint can never block this one. Both can
                    ' complete in the same pass. This shape does not contain N3, so no ForeColor
                    ' is changed here.
                    Me.Controls.Find("rtbCard" & x & "I1", True)(0).BackColor = Color.DodgerBlue
                    Me.Controls.Find("rtbCard" & x & "I2", True)(0).BackColor = Color.DodgerBlue
                    Me.Controls.Find("rtbCard" & x & "I3", True)(0).BackColor = Color.DodgerBlue
                    Me.Controls.Find("rtbCard" & x & "N2", True)(0).BackColor = Color.DodgerBlue
                    Me.Controls.Find("rtbCard" & x & "G1", True)(0).BackColor = Color.DodgerBlue
                    Me.Controls.Find("rtbCard" & x & "G2", True)(0).BackColor = Color.DodgerBlue
                    Me.Controls.Find("rtbCard" & x & "G3", True)(0).BackColor = Color.DodgerBlue

                    ' Set only on a fresh completion of this shape. If all seven cells were
                    ' already DodgerBlue, the empty first branch was taken and this line is
                    ' skipped.
                    flagJackpot = True
                End If

                'for capicua
                If Me.Controls.Find("rtbCard" & x & "N1", True)(0).BackColor = Color.DodgerBlue And
                Me.Controls.Find("rtbCard" & x & "N2", True)(0).BackColor = Color.DodgerBlue And
                Me.Controls.Find("rtbCard" & x & "N3", True)(0).BackColor = Color.DodgerBlue And
                Me.Controls.Find("rtbCard" & x & "G2", True)(0).BackColor = Color.DodgerBlue And
                Me.Controls.Find("rtbCard" & x & "O1", True)(0).BackColor = Color.DodgerBlue And
                Me.Controls.Find("rtbCard" & x & "O2", True)(0).BackColor = Color.DodgerBlue And
                Me.Controls.Find("rtbCard" & x & "O3", True)(0).BackColor = Color.DodgerBlue Then
                ElseIf (Me.Controls.Find("rtbCard" & x & "N1", True)(0).BackColor = Color.Red Or
                Me.Controls.Find("rtbCard" & x & "N1", True)(0).BackColor = Color.DodgerBlue) And
                (Me.Controls.Find("rtbCard" & x & "N2", True)(0).BackColor = Color.Red Or
                 Me.Controls.Find("rtbCard" & x & "N2", True)(0).BackColor = Color.DodgerBlue) And
                (Me.Controls.Find("rtbCard" & x & "N3", True)(0).BackColor = Color.Red Or
                 Me.Controls.Find("rtbCard" & x & "N3", True)(0).BackColor = Color.DodgerBlue) And
                (Me.Controls.Find("rtbCard" & x & "G2", True)(0).BackColor = Color.Red Or
                 Me.Controls.Find("rtbCard" & x & "G2", True)(0).BackColor = Color.DodgerBlue) And
                (Me.Controls.Find("rtbCard" & x & "O1", True)(0).BackColor = Color.Red Or
                 Me.Controls.Find("rtbCard" & x & "O1", True)(0).BackColor = Color.DodgerBlue) And
                (Me.Controls.Find("rtbCard" & x & "O2", True)(0).BackColor = Color.Red Or
                 Me.Controls.Find("rtbCard" & x & "O2", True)(0).BackColor = Color.DodgerBlue) And
                (Me.Controls.Find("rtbCard" & x & "O3", True)(0).BackColor = Color.Red Or
                 Me.Controls.Find("rtbCard" & x & "O3", True)(0).BackColor = Color.DodgerBlue) Then

                    ' Third shape, columns N-G-O at rows 1-3: bars N1-N3 and O1-O3, joined by G2.
                    ' It reuses the whole N bar from the first shape. So when the first shape
                    ' completes and turns N1-N3 DodgerBlue, this test can still pass if G2 and
                    ' O1-O3 are Red or DodgerBlue, and the call then sets N3's ForeColor a second
                    ' time.
                    Me.Controls.Find("rtbCard" & x & "N1", True)(0).BackColor = Color.DodgerBlue
                    Me.Controls.Find("rtbCard" & x & "N2", True)(0).BackColor = Color.DodgerBlue
                    Me.Controls.Find("rtbCard" & x & "N3", True)(0).BackColor = Color.DodgerBlue
                    ' None of these assignments is read again inside this body, so the ForeColor
                    ' line can sit anywhere among the repaints without changing the result.
                    Me.Controls.Find("rtbCard" & x & "N3", True)(0).ForeColor = Color.DodgerBlue
                    Me.Controls.Find("rtbCard" & x & "G2", True)(0).BackColor = Color.DodgerBlue
                    Me.Controls.Find("rtbCard" & x & "O1", True)(0).BackColor = Color.DodgerBlue
                    Me.Controls.Find("rtbCard" & x & "O2", True)(0).BackColor = Color.DodgerBlue
                    Me.Controls.Find("rtbCard" & x & "O3", True)(0).BackColor = Color.DodgerBlue

                    ' Three shapes in the top row band are now checked. The same three column
                    ' placements follow, shifted down one row.
                    flagJackpot = True
                End If

                'MaxH
                'for capicua and inclined diagonal, inverted capicua
                If Me.Controls.Find("rtbCard" & x & "B2", True)(0).BackColor = Color.DodgerBlue And
                Me.Controls.Find("rtbCard" & x & "B3", True)(0).BackColor = Color.DodgerBlue And
                Me.Controls.Find("rtbCard" & x & "B4", True)(0).BackColor = Color.DodgerBlue And
                Me.Controls.Find("rtbCard" & x & "I3", True)(0).BackColor = Color.DodgerBlue And
                Me.Controls.Find("rtbCard" & x & "N2", True)(0).BackColor = Color.DodgerBlue And
                Me.Controls.Find("rtbCard" & x & "N3", True)(0).BackColor = Color.DodgerBlue And
                Me.Controls.Find("rtbCard" & x & "N4", True)(0).BackColor = Color.DodgerBlue Then
                ElseIf (Me.Controls.Find("rtbCard" & x & "B2", True)(0).BackColor = Color.Red Or
                Me.Controls.Find("rtbCard" & x & "B2", True)(0).BackColor = Color.DodgerBlue) And
                (Me.Controls.Find("rtbCard" & x & "B3", True)(0).BackColor = Color.Red Or
                 Me.Controls.Find("rtbCard" & x & "B3", True)(0).BackColor = Color.DodgerBlue) And
                (Me.Controls.Find("rtbCard" & x & "B4", True)(0).BackColor = Color.Red Or
                 Me.Controls.Find("rtbCard" & x & "B4", True)(0).BackColor = Color.DodgerBlue) And
                (Me.Controls.Find("rtbCard" & x & "I3", True)(0).BackColor = Color.Red Or
                 Me.Controls.Find("rtbCard" & x & "I3", True)(0).BackColor = Color.DodgerBlue) And
                (Me.Controls.Find("rtbCard" & x & "N2", True)(0).BackColor = Color.Red Or
                 Me.Controls.Find("rtbCard" & x & "N2", True)(0).BackColor = Color.DodgerBlue) And
                (Me.Controls.Find("rtbCard" & x & "N3", True)(0).BackColor = Color.Red Or
                 Me.Controls.Find("rtbCard" & x & "N3", True)(0).BackColor = Color.DodgerBlue) And
                (Me.Controls.Find("rtbCard" & x & "N4", True)(0).BackColor = Color.Red Or
                 Me.Controls.Find("rtbCard" & x & "N4", True)(0).BackColor = Color.DodgerBlue) Then

                    ' The B-I-N shape moved down to rows 2-4: bars B2-B4 and N2-N4, joined by I3.
                    ' Its rows overlap the first band on rows 2 and 3. For example, B2, B3, N2 and
                    ' N3 belong to both B-I-N shapes, and cells already repainted in the top band
                    ' still qualify here.
                    Me.Controls.Find("rtbCard" & x & "B2", True)(0).BackColor = Color.DodgerBlue
                    Me.Controls.Find("rtbCard" & x & "B3", True)(0).BackColor = Color.DodgerBlue
                    Me.Controls.Find("rtbCard" & x & "B4", True)(0).BackColor = Color.DodgerBlue
                    Me.Controls.Find("rtbCard" & x & "I3", True)(0).BackColor = Color.DodgerBlue
                    Me.Controls.Find("rtbCard" & x & "N2", True)(0).BackColor = Color.DodgerBlue
                    Me.Controls.Find("rtbCard" & x & "N3", True)(0).BackColor = Color.DodgerBlue
                    ' N3 lies in this shape's right bar, so its text colour is matched to its
                    ' background like the others.
                    Me.Controls.Find("rtbCard" & x & "N3", True)(0).ForeColor = Color.DodgerBlue
                    Me.Controls.Find("rtbCard" & x & "N4", True)(0).BackColor = Color.DodgerBlue

                    ' Like every other shape, this sets the shared flag and keeps no count of
                    ' which shape or card completed. Completing several shapes in one call leaves
                    ' the same single True.
                    flagJackpot = True
                End If

                'for horizontal
                If Me.Controls.Find("rtbCard" & x & "I2", True)(0).BackColor = Color.DodgerBlue And
                Me.Controls.Find("rtbCard" & x & "I3", True)(0).BackColor = Color.DodgerBlue And
                Me.Controls.Find("rtbCard" & x & "I4", True)(0).BackColor = Color.DodgerBlue And
                Me.Controls.Find("rtbCard" & x & "N3", True)(0).BackColor = Color.DodgerBlue And
                Me.Controls.Find("rtbCard" & x & "G2", True)(0).BackColor = Color.DodgerBlue And
                Me.Controls.Find("rtbCard" & x & "G3", True)(0).BackColor = Color.DodgerBlue And
                Me.Controls.Find("rtbCard" & x & "G4", True)(0).BackColor = Color.DodgerBlue Then
                ElseIf (Me.Controls.Find("rtbCard" & x & "I2", True)(0).BackColor = Color.Red Or
                Me.Controls.Find("rtbCard" & x & "I2", True)(0).BackColor = Color.DodgerBlue) And
                (Me.Controls.Find("rtbCard" & x & "I3", True)(0).BackColor = Color.Red Or
                 Me.Controls.Find("rtbCard" & x & "I3", True)(0).BackColor = Color.DodgerBlue) And
                (Me.Controls.Find("rtbCard" & x & "I4", True)(0).BackColor = Color.Red Or
                 Me.Controls.Find("rtbCard" & x & "I4", True)(0).BackColor = Color.DodgerBlue) And
                (Me.Controls.Find("rtbCard" & x & "N3", True)(0).BackColor = Color.Red Or
                 Me.Controls.Find("rtbCard" & x & "N3", True)(0).BackColor = Color.DodgerBlue) And
                (Me.Controls.Find("rtbCard" & x & "G2", True)(0).BackColor = Color.Red Or
                 Me.Controls.Find("rtbCard" & x & "G2", True)(0).BackColor = Color.DodgerBlue) And
                (Me.Controls.Find("rtbCard" & x & "G3", True)(0).BackColor = Color.Red Or
                 Me.Controls.Find("rtbCard" & x & "G3", True)(0).BackColor = Color.DodgerBlue) And
                (Me.Controls.Find("rtbCard" & x & "G4", True)(0).BackColor = Color.Red Or
                 Me.Controls.Find("rtbCard" & x & "G4", True)(0).BackColor = Color.DodgerBlue) Then

                    ' The I-N-G shape at rows 2-4: bars I2-I4 and G2-G4, joined by N3. Here N3 is
                    ' the bridge cell rather than part of a bar, and it is the only shape whose
                    ' bridge is the centre cell. It still gets the ForeColor change.
                    Me.Controls.Find("rtbCard" & x & "I2", True)(0).BackColor = Color.DodgerBlue
                    Me.Controls.Find("rtbCard" & x & "I3", True)(0).BackColor = Color.DodgerBlue
                    Me.Controls.Find("rtbCard" & x & "I4", True)(0).BackColor = Color.DodgerBlue
                    Me.Controls.Find("rtbCard" & x & "N3", True)(0).BackColor = Color.DodgerBlue
                    Me.Controls.Find("rtbCard" & x & "N3", True)(0).ForeColor = Color.DodgerBlue
                    Me.Controls.Find("rtbCard" & x & "G2", True)(0).BackColor = Color.DodgerBlue
                    Me.Controls.Find("rtbCard" & x & "G3", True)(0).BackColor = Color.DodgerBlue
                    Me.Controls.Find("rtbCard" & x & "G4", True)(0).BackColor = Color.DodgerBlue

                    ' Skipped when the seven cells were already all DodgerBlue before this call,
                    ' as for every shape.
                    flagJackpot = True
                End If

                'for capicua
                If Me.Controls.Find("rtbCard" & x & "N2", True)(0).BackColor = Color.DodgerBlue And
                Me.Controls.Find("rtbCard" & x & "N3", True)(0).BackColor = Color.DodgerBlue And
                Me.Controls.Find("rtbCard" & x & "N4", True)(0).BackColor = Color.DodgerBlue And
                Me.Controls.Find("rtbCard" & x & "G3", True)(0).BackColor = Color.DodgerBlue And
                Me.Controls.Find("rtbCard" & x & "O2", True)(0).BackColor = Color.DodgerBlue And
                Me.Controls.Find("rtbCard" & x & "O3", True)(0).BackColor = Color.DodgerBlue And
                Me.Controls.Find("rtbCard" & x & "O4", True)(0).BackColor = Color.DodgerBlue Then
                ElseIf (Me.Controls.Find("rtbCard" & x & "N2", True)(0).BackColor = Color.Red Or
                Me.Controls.Find("rtbCard" & x & "N2", True)(0).BackColor = Color.DodgerBlue) And
                (Me.Controls.Find("rtbCard" & x & "N3", True)(0).BackColor = Color.Red Or
                 Me.Controls.Find("rtbCard" & x & "N3", True)(0).BackColor = Color.DodgerBlue) And
                (Me.Controls.Find("rtbCard" & x & "N4", True)(0).BackColor = Color.Red Or
                 Me.Controls.Find("rtbCard" & x & "N4", True)(0).BackColor = Color.DodgerBlue) And
                (Me.Controls.Find("rtbCard" & x & "G3", True)(0).BackColor = Color.Red Or
                 Me.Controls.Find("rtbCard" & x & "G3", True)(0).BackColor = Color.DodgerBlue) And
                (Me.Controls.Find("rtbCard" & x & "O2", True)(0).BackColor = Color.Red Or
                 Me.Controls.Find("rtbCard" & x & "O2", True)(0).BackColor = Color.DodgerBlue) And
                (Me.Controls.Find("rtbCard" & x & "O3", True)(0).BackColor = Color.Red Or
                 Me.Controls.Find("rtbCard" & x & "O3", True)(0).BackColor = Color.DodgerBlue) And
                (Me.Controls.Find("rtbCard" & x & "O4", True)(0).BackColor = Color.Red Or
                 Me.Controls.Find("rtbCard" & x & "O4", True)(0).BackColor = Color.DodgerBlue) Then

                    ' The N-G-O shape at rows 2-4: bars N2-N4 and O2-O4, joined by G3. G3 is also
                    ' the bridge of the I-N-G shape in the bottom band and a bar cell of the
                    ' middle-band I-N-G shape, so a colour change there affects three shapes.
                    Me.Controls.Find("rtbCard" & x & "N2", True)(0).BackColor = Color.DodgerBlue
                    Me.Controls.Find("rtbCard" & x & "N3", True)(0).BackColor = Color.DodgerBlue
                    Me.Controls.Find("rtbCard" & x & "N3", True)(0).ForeColor = Color.DodgerBlue
                    Me.Controls.Find("rtbCard" & x & "N4", True)(0).BackColor = Color.DodgerBlue
                    Me.Controls.Find("rtbCard" & x & "G3", True)(0).BackColor = Color.DodgerBlue
                    Me.Controls.Find("rtbCard" & x & "O2", True)(0).BackColor = Color.DodgerBlue
                    Me.Controls.Find("rtbCard" & x & "O3", True)(0).BackColor = Color.DodgerBlue
                    Me.Controls.Find("rtbCard" & x & "O4", True)(0).BackColor = Color.DodgerBlue

                    ' With the middle band done, the bottom band follows. Row 5 is reached only by
                    ' the three shapes below.
                    flagJackpot = True
                End If

                'for MaxH
                'for capicua, inclined diagonal and inverted capicua
                If Me.Controls.Find("rtbCard" & x & "B3", True)(0).BackColor = Color.DodgerBlue And
                Me.Controls.Find("rtbCard" & x & "B4", True)(0).BackColor = Color.DodgerBlue And
                Me.Controls.Find("rtbCard" & x & "B5", True)(0).BackColor = Color.DodgerBlue And
                Me.Controls.Find("rtbCard" & x & "I4", True)(0).BackColor = Color.DodgerBlue And
                Me.Controls.Find("rtbCard" & x & "N3", True)(0).BackColor = Color.DodgerBlue And
                Me.Controls.Find("rtbCard" & x & "N4", True)(0).BackColor = Color.DodgerBlue And
                Me.Controls.Find("rtbCard" & x & "N5", True)(0).BackColor = Color.DodgerBlue Then
                ElseIf (Me.Controls.Find("rtbCard" & x & "B3", True)(0).BackColor = Color.Red Or
                Me.Controls.Find("rtbCard" & x & "B3", True)(0).BackColor = Color.DodgerBlue) And
                (Me.Controls.Find("rtbCard" & x & "B4", True)(0).BackColor = Color.Red Or
                 Me.Controls.Find("rtbCard" & x & "B4", True)(0).BackColor = Color.DodgerBlue) And
                (Me.Controls.Find("rtbCard" & x & "B5", True)(0).BackColor = Color.Red Or
                 Me.Controls.Find("rtbCard" & x & "B5", True)(0).BackColor = Color.DodgerBlue) And
                (Me.Controls.Find("rtbCard" & x & "I4", True)(0).BackColor = Color.Red Or
                 Me.Controls.Find("rtbCard" & x & "I4", True)(0).BackColor = Color.DodgerBlue) And
                (Me.Controls.Find("rtbCard" & x & "N3", True)(0).BackColor = Color.Red Or
                 Me.Controls.Find("rtbCard" & x & "N3", True)(0).BackColor = Color.DodgerBlue) And
                (Me.Controls.Find("rtbCard" & x & "N4", True)(0).BackColor = Color.Red Or
                 Me.Controls.Find("rtbCard" & x & "N4", True)(0).BackColor = Color.DodgerBlue) And
                (Me.Controls.Find("rtbCard" & x & "N5", True)(0).BackColor = Color.Red Or
                 Me.Controls.Find("rtbCard" & x & "N5", True)(0).BackColor = Color.DodgerBlue) Then

                    ' The B-I-N shape at rows 3-5: bars B3-B5 and N3-N5, joined by I4. Together
                    ' with the two earlier B-I-N shapes, this covers every row band of these three
                    ' columns. A card needs controls for rows 1 through 5 in every column, or
                    ' Find's empty result throws.
                    Me.Controls.Find("rtbCard" & x & "B3", True)(0).BackColor = Color.DodgerBlue
                    Me.Controls.Find("rtbCard" & x & "B4", True)(0).BackColor = Color.DodgerBlue
                    Me.Controls.Find("rtbCard" & x & "B5", True)(0).BackColor = Color.DodgerBlue
                    Me.Controls.Find("rtbCard" & x & "I4", True)(0).BackColor = Color.DodgerBlue
                    Me.Controls.Find("rtbCard" & x & "N3", True)(0).BackColor = Color.DodgerBlue
                    ' N3 is the top of the right bar here, so its ForeColor is matched to its
                    ' background.
                    Me.Controls.Find("rtbCard" & x & "N3", True)(0).ForeColor = Color.DodgerBlue
                    Me.Controls.Find("rtbCard" & x & "N4", True)(0).BackColor = Color.DodgerBlue
                    Me.Controls.Find("rtbCard" & x & "N5", True)(0).BackColor = Color.DodgerBlue

                    ' A card can reach this point with several shapes already completed. Every
                    ' completion sets the same flag, so its final value does not depend on how
                    ' many shapes completed.
                    flagJackpot = True
                End If

                'for horizontal
                If Me.Controls.Find("rtbCard" & x & "I3", True)(0).BackColor = Color.DodgerBlue And
                Me.Controls.Find("rtbCard" & x & "I4", True)(0).BackColor = Color.DodgerBlue And
                Me.Controls.Find("rtbCard" & x & "I5", True)(0).BackColor = Color.DodgerBlue And
                Me.Controls.Find("rtbCard" & x & "N4", True)(0).BackColor = Color.DodgerBlue And
                Me.Controls.Find("rtbCard" & x & "G3", True)(0).BackColor = Color.DodgerBlue And
                Me.Controls.Find("rtbCard" & x & "G4", True)(0).BackColor = Color.DodgerBlue And
                Me.Controls.Find("rtbCard" & x & "G5", True)(0).BackColor = Color.DodgerBlue Then
                ElseIf (Me.Controls.Find("rtbCard" & x & "I3", True)(0).BackColor = Color.Red Or
                Me.Controls.Find("rtbCard" & x & "I3", True)(0).BackColor = Color.DodgerBlue) And
                (Me.Controls.Find("rtbCard" & x & "I4", True)(0).BackColor = Color.Red Or
                 Me.Controls.Find("rtbCard" & x & "I4", True)(0).BackColor = Color.DodgerBlue) And
                (Me.Controls.Find("rtbCard" & x & "I5", True)(0).BackColor = Color.Red Or
                 Me.Controls.Find("rtbCard" & x & "I5", True)(0).BackColor = Color.DodgerBlue) And
                (Me.Controls.Find("rtbCard" & x & "N4", True)(0).BackColor = Color.Red Or
                 Me.Controls.Find("rtbCard" & x & "N4", True)(0).BackColor = Color.DodgerBlue) And
                (Me.Controls.Find("rtbCard" & x & "G3", True)(0).BackColor = Color.Red Or
                 Me.Controls.Find("rtbCard" & x & "G3", True)(0).BackColor = Color.DodgerBlue) And
                (Me.Controls.Find("rtbCard" & x & "G4", True)(0).BackColor = Color.Red Or
                 Me.Controls.Find("rtbCard" & x & "G4", True)(0).BackColor = Color.DodgerBlue) And
                (Me.Controls.Find("rtbCard" & x & "G5", True)(0).BackColor = Color.Red Or
                 Me.Controls.Find("rtbCard" & x & "G5", True)(0).BackColor = Color.DodgerBlue) Then

                    ' The I-N-G shape at rows 3-5: bars I3-I5 and G3-G5, joined by N4. Like the
                    ' top-band I-N-G shape, it does not include N3, so only back colours change.
                    Me.Controls.Find("rtbCard" & x & "I3", True)(0).BackColor = Color.DodgerBlue
                    Me.Controls.Find("rtbCard" & x & "I4", True)(0).BackColor = Color.DodgerBlue
                    Me.Controls.Find("rtbCard" & x & "I5", True)(0).BackColor = Color.DodgerBlue
                    Me.Controls.Find("rtbCard" & x & "N4", True)(0).BackColor = Color.DodgerBlue
                    Me.Controls.Find("rtbCard" & x & "G3", True)(0).BackColor = Color.DodgerBlue
                    Me.Controls.Find("rtbCard" & x & "G4", True)(0).BackColor = Color.DodgerBlue
                    Me.Controls.Find("rtbCard" & x & "G5", True)(0).BackColor = Color.DodgerBlue

                    ' Sets the flag only when the ElseIf ran, that is, when at least one of the
                    ' seven cells was Red before this call.
                    flagJackpot = True
                End If

                'for capicua
                If Me.Controls.Find("rtbCard" & x & "N3", True)(0).BackColor = Color.DodgerBlue And
                Me.Controls.Find("rtbCard" & x & "N4", True)(0).BackColor = Color.DodgerBlue And
                Me.Controls.Find("rtbCard" & x & "N5", True)(0).BackColor = Color.DodgerBlue And
                Me.Controls.Find("rtbCard" & x & "G4", True)(0).BackColor = Color.DodgerBlue And
                Me.Controls.Find("rtbCard" & x & "O3", True)(0).BackColor = Color.DodgerBlue And
                Me.Controls.Find("rtbCard" & x & "O4", True)(0).BackColor = Color.DodgerBlue And
                Me.Controls.Find("rtbCard" & x & "O5", True)(0).BackColor = Color.DodgerBlue Then
                ElseIf (Me.Controls.Find("rtbCard" & x & "N3", True)(0).BackColor = Color.Red Or
                Me.Controls.Find("rtbCard" & x & "N3", True)(0).BackColor = Color.DodgerBlue) And
                (Me.Controls.Find("rtbCard" & x & "N4", True)(0).BackColor = Color.Red Or
                 Me.Controls.Find("rtbCard" & x & "N4", True)(0).BackColor = Color.DodgerBlue) And
                (Me.Controls.Find("rtbCard" & x & "N5", True)(0).BackColor = Color.Red Or
                 Me.Controls.Find("rtbCard" & x & "N5", True)(0).BackColor = Color.DodgerBlue) And
                (Me.Controls.Find("rtbCard" & x & "G4", True)(0).BackColor = Color.Red Or
                 Me.Controls.Find("rtbCard" & x & "G4", True)(0).BackColor = Color.DodgerBlue) And
                (Me.Controls.Find("rtbCard" & x & "O3", True)(0).BackColor = Color.Red Or
                 Me.Controls.Find("rtbCard" & x & "O3", True)(0).BackColor = Color.DodgerBlue) And
                (Me.Controls.Find("rtbCard" & x & "O4", True)(0).BackColor = Color.Red Or
                 Me.Controls.Find("rtbCard" & x & "O4", True)(0).BackColor = Color.DodgerBlue) And
                (Me.Controls.Find("rtbCard" & x & "O5", True)(0).BackColor = Color.Red Or
                 Me.Controls.Find("rtbCard" & x & "O5", True)(0).BackColor = Color.DodgerBlue) Then
                    ' Last shape, N-G-O at rows 3-5: bars N3-N5 and O3-O5, joined by G4. Every
                    ' cell is tested in the ElseIf, but only after all earlier shapes on this card
                    ' have repainted theirs. Cells that turned DodgerBlue earlier in the same
                    ' call, such as N3 or G4, therefore still count toward it.
                    Me.Controls.Find("rtbCard" & x & "N3", True)(0).BackColor = Color.DodgerBlue
                    Me.Controls.Find("rtbCard" & x & "N3", True)(0).ForeColor = Color.DodgerBlue
                    Me.Controls.Find("rtbCard" & x & "N4", True)(0).BackColor = Color.DodgerBlue
                    Me.Controls.Find("rtbCard" & x & "N5", True)(0).BackColor = Color.DodgerBlue
                    Me.Controls.Find("rtbCard" & x & "G4", True)(0).BackColor = Color.DodgerBlue
                    Me.Controls.Find("rtbCard" & x & "O3", True)(0).BackColor = Color.DodgerBlue
                    Me.Controls.Find("rtbCard" & x & "O4", True)(0).BackColor = Color.DodgerBlue
                    Me.Controls.Find("rtbCard" & x & "O5", True)(0).BackColor = Color.DodgerBlue

                    ' Once this shape is handled, the loop moves to the next card. When x passes
                    ' 10 the method ends, and flagJackpot is True if any shape on any registered
                    ' card was newly completed in this call.
                    flagJackpot = True
                End If
            End If
        Next
    End Sub

End Class
