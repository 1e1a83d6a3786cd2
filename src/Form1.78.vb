Imports System.Drawing.Printing

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    Private Sub MiniLJackpot()
        ' Card number, concatenated straight into control names. Card 10 gives lblRegisterCard10
        ' and cells such as rtbCard10B1, while card 1 gives rtbCard1B1. The column letter that
        ' follows the number keeps the names of card 1 and card 10 apart.
        Dim fCount As Integer
        ' For each card number n from 1 to 10, the form must hold a control named
        ' lblRegisterCard{n} and controls named rtbCard{n}{column}{row}. Find(...)(0) throws
        ' IndexOutOfRangeException when a name is missing, and only the first match is used if a
        ' name occurs twice.
        For fCount = 1 To 10
            ' Unregistered cards are skipped whole, so none of their cells are read or recoloured.
            If Me.Controls.Find("lblRegisterCard" & fCount, True)(0).Text = "Card Registered" Then
                ' Skips a shape whose five cells are all DodgerBlue, so a shape that has already
                ' won never sets flagJackpot again on later calls.
                If Not (Me.Controls.Find("rtbCard" & fCount & "B1", True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & fCount & "B2", True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & fCount & "B3", True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & fCount & "I3", True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & fCount & "N3", True)(0).BackColor = Color.DodgerBlue) Then

                    ' System.Drawing.Color equality also checks whether a colour is a named known
                    ' colour. A cell set through Color.FromArgb with the same ARGB values would
                    ' therefore not match, so cells must be coloured with Color.Red and
                    ' Color.DodgerBlue. And and Or do not short-circuit, so every lookup in the
                    ' condition runs each time.
                    If (Me.Controls.Find("rtbCard" & fCount & "B1", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & fCount & "B1", True)(0).BackColor = Color.DodgerBlue) And
                     (Me.Controls.Find("rtbCard" & fCount & "B2", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & fCount & "B2", True)(0).BackColor = Color.DodgerBlue) And
                     (Me.Controls.Find("rtbCard" & fCount & "B3", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & fCount & "B3", True)(0).BackColor = Color.DodgerBlue) And
                        (Me.Controls.Find("rtbCard" & fCount & "I3", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & fCount & "I3", True)(0).BackColor = Color.DodgerBlue) And
                        (Me.Controls.Find("rtbCard" & fCount & "N3", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & fCount & "N3", True)(0).BackColor = Color.DodgerBlue) Then
                        ' Cells shared with other shapes stay blue. A later shape in the same pass
                        ' can finish using them, so several shapes on one card can win in a single
                        ' call.
                        Me.Controls.Find("rtbCard" & fCount & "B1", True)(0).BackColor = Color.DodgerBlue
                        ' Painting starts only after all five cells have passed the test above, so
                        ' the order of these assignments does not matter within a shape. A cell
                        ' that was Red and one that was already DodgerBlue both end up DodgerBlue.
                        Me.Controls.Find("rtbCard" & fCount & "B2", True)(0).BackColor = Color.DodgerBlue
                        Me.Controls.Find("rtbCard" & fCount & "B3", True)(0).BackColor = Color.DodgerBlue
                        Me.Controls.Find("rtbCard" & fCount & "I3", True)(0).BackColor = Color.DodgerBlue
                        ' N3 ends this shape's arm along row 3, and it is the only cell this shape
                        ' shares with the run of the third top-band shape.
                        Me.Controls.Find("rtbCard" & fCount & "N3", True)(0).BackColor = Color.DodgerBlue
                        ' N3 is the only cell whose ForeColor is changed, and every shape that
                        ' covers N3 changes it. With ForeColor equal to BackColor, its text no
                        ' longer shows.
                        Me.Controls.Find("rtbCard" & fCount & "N3", True)(0).ForeColor = Color.DodgerBlue
                        ' This method only ever sets flagJackpot to True and never clears it, so
                        ' one win on any card leaves it set.
                        flagJackpot = True
                    End If
                End If
                ' Second shape of the top band: column I, rows 1 to 3, then N3 and G3.
                If Not (Me.Controls.Find("rtbCard" & fCount & "I1", True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & fCount & "I2", True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & fCount & "I3", True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & fCount & "N3", True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & fCount & "G3", True)(0).BackColor = Color.DodgerBlue) Then
                    ' Worked case for card 3: I1 and I2 are Red, I3 and N3 are already DodgerBlue
                    ' from the first shape, and G3 is Red. Every pair passes, so all five turn
                    ' DodgerBlue. If any one cell has a BackColor other than Red or DodgerBlue,
                    ' the test fails and none of the five cells change.
                    If (Me.Controls.Find("rtbCard" & fCount & "I1", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & fCount & "I1", True)(0).BackColor = Color.DodgerBlue) And
                        (Me.Controls.Find("rtbCard" & fCount & "I2", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & fCount & "I2", True)(0).BackColor = Color.DodgerBlue) And
                        (Me.Controls.Find("rtbCard" & fCount & "I3", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & fCount & "I3", True)(0).BackColor = Color.DodgerBlue) And
                        (Me.Controls.Find("rtbCard" & fCount & "N3", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & fCount & "N3", True)(0).BackColor = Color.DodgerBlue) And
                        (Me.Controls.Find("rtbCard" & fCount & "G3", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & fCount & "G3", True)(0).BackColor = Color.DodgerBlue) Then
                        ' I3 and N3 are shared with the first shape, and N3 and G3 with the third.
                        ' Painting here can therefore let the third shape complete further down in
                        ' this same pass.
                        Me.Controls.Find("rtbCard" & fCount & "I1", True)(0).BackColor = Color.DodgerBlue
                        Me.Controls.Find("rtbCard" & fCount & "I2", True)(0).BackColor = Color.DodgerBlue
                        Me.Controls.Find("rtbCard" & fCount & "I3", True)(0).BackColor = Color.DodgerBlue
                        Me.Controls.Find("rtbCard" & fCount & "N3", True)(0).BackColor = Color.DodgerBlue
                        Me.Controls.Find("rtbCard" & fCount & "N3", True)(0).ForeColor = Color.DodgerBlue
                        Me.Controls.Find("rtbCard" & fCount & "G3", True)(0).BackColor = Color.DodgerBlue
                        ' Setting flagJackpot again after an earlier shape or card already set it
                        ' has no further effect. The flag never tells which card or shape won;
                        ' only the DodgerBlue cells show that.
                        flagJackpot = True
                    End If
                End If
                ' Third shape of the top band: column N, rows 1 to 3, then G3 and O3.
                If Not (Me.Controls.Find("rtbCard" & fCount & "N1", True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & fCount & "N2", True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & fCount & "N3", True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & fCount & "G3", True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & fCount & "O3", True)(0).BackColor = Color.DodgerBlue) Then
                    ' The guard above lets this test run only if at least one cell is not
                    ' DodgerBlue. So whenever this test passes, at least one of the five cells is
                    ' Red and is turned DodgerBlue below. For example, the test passes with N1 and
                    ' N2 Red, N3 DodgerBlue, G3 DodgerBlue from the second shape and O3 Red.
                    If (Me.Controls.Find("rtbCard" & fCount & "N1", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & fCount & "N1", True)(0).BackColor = Color.DodgerBlue) And
                        (Me.Controls.Find("rtbCard" & fCount & "N2", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & fCount & "N2", True)(0).BackColor = Color.DodgerBlue) And
                        (Me.Controls.Find("rtbCard" & fCount & "N3", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & fCount & "N3", True)(0).BackColor = Color.DodgerBlue) And
                        (Me.Controls.Find("rtbCard" & fCount & "G3", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & fCount & "G3", True)(0).BackColor = Color.DodgerBlue) And
                        (Me.Controls.Find("rtbCard" & fCount & "O3", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & fCount & "O3", True)(0).BackColor = Color.DodgerBlue) Then

                        Me.Controls.Find("rtbCard" & fCount & "N1", True)(0).BackColor = Color.DodgerBlue
                        Me.Controls.Find("rtbCard" & fCount & "N2", True)(0).BackColor = Color.DodgerBlue
                        Me.Controls.Find("rtbCard" & fCount & "N3", True)(0).BackColor = Color.DodgerBlue
                        Me.Controls.Find("rtbCard" & fCount & "N3", True)(0).ForeColor = Color.DodgerBlue
                        Me.Controls.Find("rtbCard" & fCount & "G3", True)(0).BackColor = Color.DodgerBlue
                        ' O3 is touched only by this shape. Column O cells appear only at the arm
                        ' ends of the third shape in each band: O3, O4 and O5.
                        Me.Controls.Find("rtbCard" & fCount & "O3", True)(0).BackColor = Color.DodgerBlue
                        flagJackpot = True

                    End If
                End If
                ' Middle band: the same three shapes moved down one row, with the corner on row 4.
                If Not (Me.Controls.Find("rtbCard" & fCount & "B2", True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & fCount & "B3", True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & fCount & "B4", True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & fCount & "I4", True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & fCount & "N4", True)(0).BackColor = Color.DodgerBlue) Then

                    ' This shape shares B2 and B3 with the first shape. After the first shape has
                    ' won, B2 and B3 already pass, so a win here needs only B4, I4 and N4 to be
                    ' Red or DodgerBlue.
                    If (Me.Controls.Find("rtbCard" & fCount & "B2", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & fCount & "B2", True)(0).BackColor = Color.DodgerBlue) And
                     (Me.Controls.Find("rtbCard" & fCount & "B3", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & fCount & "B3", True)(0).BackColor = Color.DodgerBlue) And
                     (Me.Controls.Find("rtbCard" & fCount & "B4", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & fCount & "B4", True)(0).BackColor = Color.DodgerBlue) And
                        (Me.Controls.Find("rtbCard" & fCount & "I4", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & fCount & "I4", True)(0).BackColor = Color.DodgerBlue) And
                        (Me.Controls.Find("rtbCard" & fCount & "N4", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & fCount & "N4", True)(0).BackColor = Color.DodgerBlue) Then
                        ' B4 is shared with the seventh shape, which is tested later in this pass.
                        ' I4 also lies in the fifth and eighth shapes, and N4 in the fifth, sixth
                        ' and ninth.
                        Me.Controls.Find("rtbCard" & fCount & "B2", True)(0).BackColor = Color.DodgerBlue
                        Me.Controls.Find("rtbCard" & fCount & "B3", True)(0).BackColor = Color.DodgerBlue
                        Me.Controls.Find("rtbCard" & fCount & "B4", True)(0).BackColor = Color.DodgerBlue
                        Me.Controls.Find("rtbCard" & fCount & "I4", True)(0).BackColor = Color.DodgerBlue
                        Me.Controls.Find("rtbCard" & fCount & "N4", True)(0).BackColor = Color.DodgerBlue
                        flagJackpot = True
                    End If
                End If
                ' The guard above also treats a shape as won when its cells turned blue only
                ' through other shapes. After the shapes starting at I1, I3 and N2 have won, I2,
                ' I3, I4, N4 and G4 are all DodgerBlue, so this shape is skipped and does not set
                ' flagJackpot.
                If Not (Me.Controls.Find("rtbCard" & fCount & "I2", True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & fCount & "I3", True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & fCount & "I4", True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & fCount & "N4", True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & fCount & "G4", True)(0).BackColor = Color.DodgerBlue) Then
                    ' The five cells are I2 to I4 down column I, plus the arm I4, N4, G4 along row
                    ' 4. Each Find returns the live control, so blue painted onto I3 or I4 by
                    ' earlier shapes in this pass already counts here.
                    If (Me.Controls.Find("rtbCard" & fCount & "I2", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & fCount & "I2", True)(0).BackColor = Color.DodgerBlue) And
                        (Me.Controls.Find("rtbCard" & fCount & "I3", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & fCount & "I3", True)(0).BackColor = Color.DodgerBlue) And
                        (Me.Controls.Find("rtbCard" & fCount & "I4", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & fCount & "I4", True)(0).BackColor = Color.DodgerBlue) And
                        (Me.Controls.Find("rtbCard" & fCount & "N4", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & fCount & "N4", True)(0).BackColor = Color.DodgerBlue) And
                        (Me.Controls.Find("rtbCard" & fCount & "G4", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & fCount & "G4", True)(0).BackColor = Color.DodgerBlue) Then
                        Me.Controls.Find("rtbCard" & fCount & "I2", True)(0).BackColor = Color.DodgerBlue
                        Me.Controls.Find("rtbCard" & fCount & "I3", True)(0).BackColor = Color.DodgerBlue
                        Me.Controls.Find("rtbCard" & fCount & "I4", True)(0).BackColor = Color.DodgerBlue
                        Me.Controls.Find("rtbCard" & fCount & "N4", True)(0).BackColor = Color.DodgerBlue
                        ' G4 is shared only with the sixth shape's arm (N4, G4, O4), which is
                        ' tested next. A Red G4 painted here still passes that test.
                        Me.Controls.Find("rtbCard" & fCount & "G4", True)(0).BackColor = Color.DodgerBlue
                        flagJackpot = True
                    End If
                End If
                ' N3 sits in this shape's vertical run rather than its corner, so its ForeColor is
                ' changed here as well.
                If Not (Me.Controls.Find("rtbCard" & fCount & "N2", True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & fCount & "N3", True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & fCount & "N4", True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & fCount & "G4", True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & fCount & "O4", True)(0).BackColor = Color.DodgerBlue) Then
                    ' N3 is the middle of this shape's run, between N2 and N4. The test reads only
                    ' N3's BackColor, so the ForeColor set by another shape has no effect on
                    ' whether it passes.
                    If (Me.Controls.Find("rtbCard" & fCount & "N2", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & fCount & "N2", True)(0).BackColor = Color.DodgerBlue) And
                        (Me.Controls.Find("rtbCard" & fCount & "N3", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & fCount & "N3", True)(0).BackColor = Color.DodgerBlue) And
                        (Me.Controls.Find("rtbCard" & fCount & "N4", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & fCount & "N4", True)(0).BackColor = Color.DodgerBlue) And
                        (Me.Controls.Find("rtbCard" & fCount & "G4", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & fCount & "G4", True)(0).BackColor = Color.DodgerBlue) And
                        (Me.Controls.Find("rtbCard" & fCount & "O4", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & fCount & "O4", True)(0).BackColor = Color.DodgerBlue) Then

                        ' N2 is shared only with the third shape. N4 also lies in the fourth,
                        ' fifth and ninth shapes, so painting N4 here can help only the ninth
                        ' shape in this pass, because the fourth and fifth were tested earlier.
                        Me.Controls.Find("rtbCard" & fCount & "N2", True)(0).BackColor = Color.DodgerBlue
                        Me.Controls.Find("rtbCard" & fCount & "N3", True)(0).BackColor = Color.DodgerBlue
                        Me.Controls.Find("rtbCard" & fCount & "N3", True)(0).ForeColor = Color.DodgerBlue
                        Me.Controls.Find("rtbCard" & fCount & "N4", True)(0).BackColor = Color.DodgerBlue
                        Me.Controls.Find("rtbCard" & fCount & "G4", True)(0).BackColor = Color.DodgerBlue
                        Me.Controls.Find("rtbCard" & fCount & "O4", True)(0).BackColor = Color.DodgerBlue
                        flagJackpot = True
                    End If
                End If
                ' Bottom band: the same three shapes moved down again, with the corner on row 5.
                If Not (Me.Controls.Find("rtbCard" & fCount & "B3", True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & fCount & "B4", True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & fCount & "B5", True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & fCount & "I5", True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & fCount & "N5", True)(0).BackColor = Color.DodgerBlue) Then

                    ' B3 belongs to all three column-B shapes, lying in their runs on rows 1 to 3,
                    ' 2 to 4 and 3 to 5. Once the first or the middle column-B shape has won, B3
                    ' already passes here.
                    If (Me.Controls.Find("rtbCard" & fCount & "B3", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & fCount & "B3", True)(0).BackColor = Color.DodgerBlue) And
                     (Me.Controls.Find("rtbCard" & fCount & "B4", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & fCount & "B4", True)(0).BackColor = Color.DodgerBlue) And
                     (Me.Controls.Find("rtbCard" & fCount & "B5", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & fCount & "B5", True)(0).BackColor = Color.DodgerBlue) And
                        (Me.Controls.Find("rtbCard" & fCount & "I5", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & fCount & "I5", True)(0).BackColor = Color.DodgerBlue) And
                        (Me.Controls.Find("rtbCard" & fCount & "N5", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & fCount & "N5", True)(0).BackColor = Color.DodgerBlue) Then
                        Me.Controls.Find("rtbCard" & fCount & "B3", True)(0).BackColor = Color.DodgerBlue
                        Me.Controls.Find("rtbCard" & fCount & "B4", True)(0).BackColor = Color.DodgerBlue
                        Me.Controls.Find("rtbCard" & fCount & "B5", True)(0).BackColor = Color.DodgerBlue
                        ' I5 and N5 are shared with the eighth shape, and N5 with the ninth as
                        ' well. Both are tested after this one, so this painting is visible to
                        ' them in the same pass.
                        Me.Controls.Find("rtbCard" & fCount & "I5", True)(0).BackColor = Color.DodgerBlue
                        Me.Controls.Find("rtbCard" & fCount & "N5", True)(0).BackColor = Color.DodgerBlue
                        flagJackpot = True
                    End If
                End If
                ' I3 lies in four of the nine shapes: the first shape's arm and the runs of all
                ' three column-I shapes. A single Red I3 can therefore count toward all four wins.
                If Not (Me.Controls.Find("rtbCard" & fCount & "I3", True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & fCount & "I4", True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & fCount & "I5", True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & fCount & "N5", True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & fCount & "G5", True)(0).BackColor = Color.DodgerBlue) Then
                    ' Worked case: I3 and I4 are DodgerBlue from the fifth shape, I5 and N5 are
                    ' DodgerBlue from the seventh, and G5 is Red. The guard sees that G5 is not
                    ' DodgerBlue, the test passes, and G5 turns blue with the rest.
                    If (Me.Controls.Find("rtbCard" & fCount & "I3", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & fCount & "I3", True)(0).BackColor = Color.DodgerBlue) And
                        (Me.Controls.Find("rtbCard" & fCount & "I4", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & fCount & "I4", True)(0).BackColor = Color.DodgerBlue) And
                        (Me.Controls.Find("rtbCard" & fCount & "I5", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & fCount & "I5", True)(0).BackColor = Color.DodgerBlue) And
                        (Me.Controls.Find("rtbCard" & fCount & "N5", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & fCount & "N5", True)(0).BackColor = Color.DodgerBlue) And
                        (Me.Controls.Find("rtbCard" & fCount & "G5", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & fCount & "G5", True)(0).BackColor = Color.DodgerBlue) Then
                        Me.Controls.Find("rtbCard" & fCount & "I3", True)(0).BackColor = Color.DodgerBlue
                        Me.Controls.Find("rtbCard" & fCount & "I4", True)(0).BackColor = Color.DodgerBlue
                        Me.Controls.Find("rtbCard" & fCount & "I5", True)(0).BackColor = Color.DodgerBlue
                        Me.Controls.Find("rtbCard" & fCount & "N5", True)(0).BackColor = Color.DodgerBlue
                        Me.Controls.Find("rtbCard" & fCount & "G5", True)(0).BackColor = Color.DodgerBlue
                        ' G5 is read by this shape and by the last one. Because this shape runs
                        ' first, a Red G5 turned DodgerBlue here already passes when the last
                        ' shape is tested in the same pass.
                        flagJackpot = True
                    End If
                End If
                ' N3 now sits at the top of the run. It is shared with five of the nine shapes,
                ' more than any other cell.
                If Not (Me.Controls.Find("rtbCard" & fCount & "N3", True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & fCount & "N4", True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & fCount & "N5", True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & fCount & "G5", True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & fCount & "O5", True)(0).BackColor = Color.DodgerBlue) Then
                    ' This is the last shape tested for the card. Its run N3 to N5 and its arm N5,
                    ' G5, O5 reach the bottom right corner, and O5 is read by no other shape.
                    If (Me.Controls.Find("rtbCard" & fCount & "N3", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & fCount & "N3", True)(0).BackColor = Color.DodgerBlue) And
                        (Me.Controls.Find("rtbCard" & fCount & "N4", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & fCount & "N4", True)(0).BackColor = Color.DodgerBlue) And
                        (Me.Controls.Find("rtbCard" & fCount & "N5", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & fCount & "N5", True)(0).BackColor = Color.DodgerBlue) And
                        (Me.Controls.Find("rtbCard" & fCount & "G5", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & fCount & "G5", True)(0).BackColor = Color.DodgerBlue) And
                        (Me.Controls.Find("rtbCard" & fCount & "O5", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & fCount & "O5", True)(0).BackColor = Color.DodgerBlue) Then

                        Me.Controls.Find("rtbCard" & fCount & "N3", True)(0).BackColor = Color.DodgerBlue
                        Me.Controls.Find("rtbCard" & fCount & "N3", True)(0).ForeColor = Color.DodgerBlue
                        Me.Controls.Find("rtbCard" & fCount & "N4", True)(0).BackColor = Color.DodgerBlue
                        Me.Controls.Find("rtbCard" & fCount & "N5", True)(0).BackColor = Color.DodgerBlue
                        Me.Controls.Find("rtbCard" & fCount & "G5", True)(0).BackColor = Color.DodgerBlue
                        Me.Controls.Find("rtbCard" & fCount & "O5", True)(0).BackColor = Color.DodgerBlue
                        ' Nothing is reset after the last shape or after card 10. Cell colours and
                        ' flagJackpot stay as this method left them, both for the caller and for
                        ' the next call.
                        flagJackpot = True
                    End If
                End If
            End If

        Next
    End Sub

End Class
