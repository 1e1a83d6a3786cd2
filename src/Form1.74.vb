' Scans ten card grids on the form for a seven-cell outline and marks any outline that has just
' been completed. Each grid is a 5x5 block of controls addressed by a column letter (B, I, N, G,
' O) and a row digit (1–5), and the outline is the left column plus the top and bottom rows of any
' 3x3 sub-square. Only cards whose registration label reads exactly "Card Registered" are
' examined. A window whose cells are all Red or DodgerBlue, but not yet all DodgerBlue, is
' repainted entirely DodgerBlue and raises the form-level flagJackpot; all state lives in control
' colours and that flag. Importing System.Drawing.Color lets DodgerBlue and Red be written without
' a prefix.
Imports System.Drawing.Color
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' For every card the nine possible 3x3 windows are tested in a fixed order: columns B–N, I–G
    ''' and N–O across rows 1–3, then rows 2–4, then rows 3–5. Each test is a separate If rather
    ''' than an ElseIf chain, so one call can complete several overlapping windows on the same card,
    ''' and each later window sees the repainting done by earlier ones.
    ''' </summary>
    Private Sub MiniCJackpot()
        ' Card numbers are spliced straight into control names with no padding, so card 3 looks up
        ' "rtbCard3B1" and card 10 looks up "rtbCard10B1"; controls have to be named in exactly
        ' that pattern.
        Dim Card As Integer = 1

        ' Do ... Loop While tests at the bottom, so the body runs for card 1 before any check and
        ' the loop visits cards 1 through 10 once each.
        Do
            ' Controls.Find with True also searches child containers and returns an array;
            ' indexing (0) takes the first match and throws IndexOutOfRangeException when no
            ' control has that name, so a label must exist for every card from 1 to 10 even if
            ' that card is unused. The text comparison is exact, and under the default Option
            ' Compare Binary also case-sensitive, so any other caption skips the card.
            If Me.Controls.Find("lblRegisterCard" & Card, True)(0).Text = "Card Registered" Then
                If Me.Controls.Find("rtbCard" & Card & "B1", True)(0).BackColor = DodgerBlue And _
            Me.Controls.Find("rtbCard" & Card & "B2", True)(0).BackColor = DodgerBlue And _
            Me.Controls.Find("rtbCard" & Card & "B3", True)(0).BackColor = DodgerBlue And _
            Me.Controls.Find("rtbCard" & Card & "I1", True)(0).BackColor = DodgerBlue And _
            Me.Controls.Find("rtbCard" & Card & "I3", True)(0).BackColor = DodgerBlue And _
            Me.Controls.Find("rtbCard" & Card & "N1", True)(0).BackColor = DodgerBlue And _
            Me.Controls.Find("rtbCard" & Card & "N3", True)(0).BackColor = DodgerBlue Then

                ElseIf (Me.Controls.Find("rtbCard" & Card & "B1", True)(0).BackColor = Red Or Me.Controls.Find("rtbCard" & Card & "B1", True)(0).BackColor = DodgerBlue) And _
                    (Me.Controls.Find("rtbCard" & Card & "B2", True)(0).BackColor = Red Or Me.Controls.Find("rtbCard" & Card & "B2", True)(0).BackColor = DodgerBlue) And _
                    (Me.Controls.Find("rtbCard" & Card & "B3", True)(0).BackColor = Red Or Me.Controls.Find("rtbCard" & Card & "B3", True)(0).BackColor = DodgerBlue) And _
                    (Me.Controls.Find("rtbCard" & Card & "I1", True)(0).BackColor = Red Or Me.Controls.Find("rtbCard" & Card & "I1", True)(0).BackColor = DodgerBlue) And _
                    (Me.Controls.Find("rtbCard" & Card & "I3", True)(0).BackColor = Red Or Me.Controls.Find("rtbCard" & Card & "I3", True)(0).BackColor = DodgerBlue) And _
                    (Me.Controls.Find("rtbCard" & Card & "N1", True)(0).BackColor = Red Or Me.Controls.Find("rtbCard" & Card & "N1", True)(0).BackColor = DodgerBlue) And _
                    (Me.Controls.Find("rtbCard" & Card & "N3", True)(0).BackColor = Red Or Me.Controls.Find("rtbCard" & Card & "N3", True)(0).BackColor = DodgerBlue) Then

                    ' Reached only when every cell is Red or DodgerBlue and at least one is not
                    ' DodgerBlue, meaning at least one is Red. Example: B1 Red and the other six
                    ' DodgerBlue fails the first test and passes this one, and all seven become
                    ' DodgerBlue; on the next call the empty first branch catches them, so this
                    ' block does not run twice for the same outline.
                    Me.Controls.Find("rtbCard" & Card & "B1", True)(0).BackColor = DodgerBlue
                    Me.Controls.Find("rtbCard" & Card & "B2", True)(0).BackColor = DodgerBlue
                    Me.Controls.Find("rtbCard" & Card & "B3", True)(0).BackColor = DodgerBlue
                    Me.Controls.Find("rtbCard" & Card & "I1", True)(0).BackColor = DodgerBlue
                    Me.Controls.Find("rtbCard" & Card & "I3", True)(0).BackColor = DodgerBlue
                    Me.Controls.Find("rtbCard" & Card & "N1", True)(0).BackColor = DodgerBlue
                    Me.Controls.Find("rtbCard" & Card & "N3", True)(0).BackColor = DodgerBlue
                    ' The centre cell N3 gets a foreground equal to its new background, so any
                    ' text it shows takes the same colour as its fill. Only windows that include
                    ' N3 do this; windows 4 and 5 leave N3 out and do not touch its ForeColor.
                    Me.Controls.Find("rtbCard" & Card & "N3", True)(0).ForeColor = DodgerBlue

                    ' flagJackpot is a form-level field that this method only sets to True and
                    ' never clears, so a True from an earlier call or an earlier card survives
                    ' until other code resets it.
                    flagJackpot = True
                End If

                ' Window 2 shifts one column right, to I–G over rows 1–3. It shares I1, I3, N1 and
                ' N3 with window 1, so if window 1 just fired those cells are already DodgerBlue
                ' here and only the remaining cells decide whether this window fires as well.
                If Me.Controls.Find("rtbCard" & Card & "I1", True)(0).BackColor = DodgerBlue And _
                                Me.Controls.Find("rtbCard" & Card & "I2", True)(0).BackColor = DodgerBlue And _
                                Me.Controls.Find("rtbCard" & Card & "I3", True)(0).BackColor = DodgerBlue And _
                                Me.Controls.Find("rtbCard" & Card & "N1", True)(0).BackColor = DodgerBlue And _
                                Me.Controls.Find("rtbCard" & Card & "N3", True)(0).BackColor = DodgerBlue And _
                                Me.Controls.Find("rtbCard" & Card & "G1", True)(0).BackColor = DodgerBlue And _
                                Me.Controls.Find("rtbCard" & Card & "G3", True)(0).BackColor = DodgerBlue Then

                ElseIf (Me.Controls.Find("rtbCard" & Card & "I1", True)(0).BackColor = Red Or Me.Controls.Find("rtbCard" & Card & "I1", True)(0).BackColor = DodgerBlue) And _
                    (Me.Controls.Find("rtbCard" & Card & "I2", True)(0).BackColor = Red Or Me.Controls.Find("rtbCard" & Card & "I2", True)(0).BackColor = DodgerBlue) And _
                    (Me.Controls.Find("rtbCard" & Card & "I3", True)(0).BackColor = Red Or Me.Controls.Find("rtbCard" & Card & "I3", True)(0).BackColor = DodgerBlue) And _
                    (Me.Controls.Find("rtbCard" & Card & "N1", True)(0).BackColor = Red Or Me.Controls.Find("rtbCard" & Card & "N1", True)(0).BackColor = DodgerBlue) And _
                    (Me.Controls.Find("rtbCard" & Card & "N3", True)(0).BackColor = Red Or Me.Controls.Find("rtbCard" & Card & "N3", True)(0).BackColor = DodgerBlue) And _
                    (Me.Controls.Find("rtbCard" & Card & "G1", True)(0).BackColor = Red Or Me.Controls.Find("rtbCard" & Card & "G1", True)(0).BackColor = DodgerBlue) And _
                    (Me.Controls.Find("rtbCard" & Card & "G3", True)(0).BackColor = Red Or Me.Controls.Find("rtbCard" & Card & "G3", True)(0).BackColor = DodgerBlue) Then

                    Me.Controls.Find("rtbCard" & Card & "I1", True)(0).BackColor = DodgerBlue
                    Me.Controls.Find("rtbCard" & Card & "I2", True)(0).BackColor = DodgerBlue
                    Me.Controls.Find("rtbCard" & Card & "I3", True)(0).BackColor = DodgerBlue
                    Me.Controls.Find("rtbCard" & Card & "N1", True)(0).BackColor = DodgerBlue
                    Me.Controls.Find("rtbCard" & Card & "N3", True)(0).BackColor = DodgerBlue
                    Me.Controls.Find("rtbCard" & Card & "G1", True)(0).BackColor = DodgerBlue
                    Me.Controls.Find("rtbCard" & Card & "G3", True)(0).BackColor = DodgerBlue
                    ' N3 is one of this window's arm cells, so its text colour is matched to its
                    ' fill as in window 1.
                    Me.Controls.Find("rtbCard" & Card & "N3", True)(0).ForeColor = DodgerBlue

                    ' Setting the flag when it is already True has no further effect; the flag
                    ' records that at least one window fired, not which card or how many windows.
                    flagJackpot = True
                End If

                ' Window 3 is the right-most square on the top rows: columns N–O, with column N
                ' complete and G1, G3, O1, O3 forming the arms. Its left column is the centre
                ' column, so N2 and N3 both have to be Red or DodgerBlue.
                If Me.Controls.Find("rtbCard" & Card & "N1", True)(0).BackColor = DodgerBlue And _
                                Me.Controls.Find("rtbCard" & Card & "N2", True)(0).BackColor = DodgerBlue And _
                                Me.Controls.Find("rtbCard" & Card & "N3", True)(0).BackColor = DodgerBlue And _
                                Me.Controls.Find("rtbCard" & Card & "G1", True)(0).BackColor = DodgerBlue And _
                                Me.Controls.Find("rtbCard" & Card & "G3", True)(0).BackColor = DodgerBlue And _
                                Me.Controls.Find("rtbCard" & Card & "O1", True)(0).BackColor = DodgerBlue And _
                                Me.Controls.Find("rtbCard" & Card & "O3", True)(0).BackColor = DodgerBlue Then

                ElseIf (Me.Controls.Find("rtbCard" & Card & "N1", True)(0).BackColor = Red Or Me.Controls.Find("rtbCard" & Card & "N1", True)(0).BackColor = DodgerBlue) And _
                    (Me.Controls.Find("rtbCard" & Card & "N2", True)(0).BackColor = Red Or Me.Controls.Find("rtbCard" & Card & "N2", True)(0).BackColor = DodgerBlue) And _
                    (Me.Controls.Find("rtbCard" & Card & "N3", True)(0).BackColor = Red Or Me.Controls.Find("rtbCard" & Card & "N3", True)(0).BackColor = DodgerBlue) And _
                    (Me.Controls.Find("rtbCard" & Card & "G1", True)(0).BackColor = Red Or Me.Controls.Find("rtbCard" & Card & "G1", True)(0).BackColor = DodgerBlue) And _
                    (Me.Controls.Find("rtbCard" & Card & "G3", True)(0).BackColor = Red Or Me.Controls.Find("rtbCard" & Card & "G3", True)(0).BackColor = DodgerBlue) And _
                    (Me.Controls.Find("rtbCard" & Card & "O1", True)(0).BackColor = Red Or Me.Controls.Find("rtbCard" & Card & "O1", True)(0).BackColor = DodgerBlue) And _
                    (Me.Controls.Find("rtbCard" & Card & "O3", True)(0).BackColor = Red Or Me.Controls.Find("rtbCard" & Card & "O3", True)(0).BackColor = DodgerBlue) Then

                    Me.Controls.Find("rtbCard" & Card & "N1", True)(0).BackColor = DodgerBlue
                    Me.Controls.Find("rtbCard" & Card & "N2", True)(0).BackColor = DodgerBlue
                    Me.Controls.Find("rtbCard" & Card & "N3", True)(0).BackColor = DodgerBlue
                    Me.Controls.Find("rtbCard" & Card & "G1", True)(0).BackColor = DodgerBlue
                    Me.Controls.Find("rtbCard" & Card & "G3", True)(0).BackColor = DodgerBlue
                    Me.Controls.Find("rtbCard" & Card & "O1", True)(0).BackColor = DodgerBlue
                    Me.Controls.Find("rtbCard" & Card & "O3", True)(0).BackColor = DodgerBlue
                    ' N3 lies in this window's left column, so its ForeColor is matched here as
                    ' well.
                    Me.Controls.Find("rtbCard" & Card & "N3", True)(0).ForeColor = DodgerBlue

                    flagJackpot = True
                End If

                ' Window 4 moves down one row: columns B–N over rows 2–4, with column B complete
                ' and I2, I4, N2, N4 as arms. It is the first window that leaves N3 out, so its
                ' completion path below paints no ForeColor.
                If Me.Controls.Find("rtbCard" & Card & "B2", True)(0).BackColor = DodgerBlue And _
                                Me.Controls.Find("rtbCard" & Card & "B3", True)(0).BackColor = DodgerBlue And _
                                Me.Controls.Find("rtbCard" & Card & "B4", True)(0).BackColor = DodgerBlue And _
                                Me.Controls.Find("rtbCard" & Card & "I2", True)(0).BackColor = DodgerBlue And _
                                Me.Controls.Find("rtbCard" & Card & "I4", True)(0).BackColor = DodgerBlue And _
                                Me.Controls.Find("rtbCard" & Card & "N2", True)(0).BackColor = DodgerBlue And _
                                Me.Controls.Find("rtbCard" & Card & "N4", True)(0).BackColor = DodgerBlue Then

                ElseIf (Me.Controls.Find("rtbCard" & Card & "B2", True)(0).BackColor = Red Or Me.Controls.Find("rtbCard" & Card & "B2", True)(0).BackColor = DodgerBlue) And _
                    (Me.Controls.Find("rtbCard" & Card & "B3", True)(0).BackColor = Red Or Me.Controls.Find("rtbCard" & Card & "B3", True)(0).BackColor = DodgerBlue) And _
                    (Me.Controls.Find("rtbCard" & Card & "B4", True)(0).BackColor = Red Or Me.Controls.Find("rtbCard" & Card & "B4", True)(0).BackColor = DodgerBlue) And _
                    (Me.Controls.Find("rtbCard" & Card & "I2", True)(0).BackColor = Red Or Me.Controls.Find("rtbCard" & Card & "I2", True)(0).BackColor = DodgerBlue) And _
                    (Me.Controls.Find("rtbCard" & Card & "I4", True)(0).BackColor = Red Or Me.Controls.Find("rtbCard" & Card & "I4", True)(0).BackColor = DodgerBlue) And _
                    (Me.Controls.Find("rtbCard" & Card & "N2", True)(0).BackColor = Red Or Me.Controls.Find("rtbCard" & Card & "N2", True)(0).BackColor = DodgerBlue) And _
                    (Me.Controls.Find("rtbCard" & Card & "N4", True)(0).BackColor = Red Or Me.Controls.Find("rtbCard" & Card & "N4", True)(0).BackColor = DodgerBlue) Then

                    ' Only these seven cells are repainted; B1, B5 and the rest of the card keep
                    ' whatever colour they had.
                    Me.Controls.Find("rtbCard" & Card & "B2", True)(0).BackColor = DodgerBlue
                    Me.Controls.Find("rtbCard" & Card & "B3", True)(0).BackColor = DodgerBlue
                    Me.Controls.Find("rtbCard" & Card & "B4", True)(0).BackColor = DodgerBlue
                    Me.Controls.Find("rtbCard" & Card & "I2", True)(0).BackColor = DodgerBlue
                    Me.Controls.Find("rtbCard" & Card & "I4", True)(0).BackColor = DodgerBlue
                    Me.Controls.Find("rtbCard" & Card & "N2", True)(0).BackColor = DodgerBlue
                    Me.Controls.Find("rtbCard" & Card & "N4", True)(0).BackColor = DodgerBlue

                    ' As with every window, the flag is raised only on the call in which this
                    ' outline changes from partly Red to fully DodgerBlue.
                    flagJackpot = True
                End If

                ' Window 5 is the middle square, columns I–G over rows 2–4; its left column I2–I4
                ' and arms N2, N4, G2, G4 surround N3 without including it, so N3 may have any
                ' colour and this window can still fire.
                If Me.Controls.Find("rtbCard" & Card & "I2", True)(0).BackColor = DodgerBlue And _
                              Me.Controls.Find("rtbCard" & Card & "I3", True)(0).BackColor = DodgerBlue And _
                              Me.Controls.Find("rtbCard" & Card & "I4", True)(0).BackColor = DodgerBlue And _
                              Me.Controls.Find("rtbCard" & Card & "N2", True)(0).BackColor = DodgerBlue And _
                              Me.Controls.Find("rtbCard" & Card & "N4", True)(0).BackColor = DodgerBlue And _
                              Me.Controls.Find("rtbCard" & Card & "G2", True)(0).BackColor = DodgerBlue And _
                              Me.Controls.Find("rtbCard" & Card & "G4", True)(0).BackColor = DodgerBlue Then

                ElseIf (Me.Controls.Find("rtbCard" & Card & "I2", True)(0).BackColor = Red Or Me.Controls.Find("rtbCard" & Card & "I2", True)(0).BackColor = DodgerBlue) And _
                    (Me.Controls.Find("rtbCard" & Card & "I3", True)(0).BackColor = Red Or Me.Controls.Find("rtbCard" & Card & "I3", True)(0).BackColor = DodgerBlue) And _
                    (Me.Controls.Find("rtbCard" & Card & "I4", True)(0).BackColor = Red Or Me.Controls.Find("rtbCard" & Card & "I4", True)(0).BackColor = DodgerBlue) And _
                    (Me.Controls.Find("rtbCard" & Card & "N2", True)(0).BackColor = Red Or Me.Controls.Find("rtbCard" & Card & "N2", True)(0).BackColor = DodgerBlue) And _
                    (Me.Controls.Find("rtbCard" & Card & "N4", True)(0).BackColor = Red Or Me.Controls.Find("rtbCard" & Card & "N4", True)(0).BackColor = DodgerBlue) And _
                    (Me.Controls.Find("rtbCard" & Card & "G2", True)(0).BackColor = Red Or Me.Controls.Find("rtbCard" & Card & "G2", True)(0).BackColor = DodgerBlue) And _
                    (Me.Controls.Find("rtbCard" & Card & "G4", True)(0).BackColor = Red Or Me.Controls.Find("rtbCard" & Card & "G4", True)(0).BackColor = DodgerBlue) Then

                    Me.Controls.Find("rtbCard" & Card & "I2", True)(0).BackColor = DodgerBlue
                    Me.Controls.Find("rtbCard" & Card & "I3", True)(0).BackColor = DodgerBlue
                    Me.Controls.Find("rtbCard" & Card & "I4", True)(0).BackColor = DodgerBlue
                    Me.Controls.Find("rtbCard" & Card & "N2", True)(0).BackColor = DodgerBlue
                    Me.Controls.Find("rtbCard" & Card & "N4", True)(0).BackColor = DodgerBlue
                    Me.Controls.Find("rtbCard" & Card & "G2", True)(0).BackColor = DodgerBlue
                    Me.Controls.Find("rtbCard" & Card & "G4", True)(0).BackColor = DodgerBlue

                    flagJackpot = True
                End If

                ' Window 6 covers columns N–O over rows 2–4. Its left column N2–N4 runs through
                ' the centre cell N3, so N3 must again be Red or DodgerBlue here and gets its
                ' ForeColor matched on completion.
                If Me.Controls.Find("rtbCard" & Card & "N2", True)(0).BackColor = DodgerBlue And _
                              Me.Controls.Find("rtbCard" & Card & "N3", True)(0).BackColor = DodgerBlue And _
                              Me.Controls.Find("rtbCard" & Card & "N4", True)(0).BackColor = DodgerBlue And _
                              Me.Controls.Find("rtbCard" & Card & "G2", True)(0).BackColor = DodgerBlue And _
                              Me.Controls.Find("rtbCard" & Card & "G4", True)(0).BackColor = DodgerBlue And _
                              Me.Controls.Find("rtbCard" & Card & "O2", True)(0).BackColor = DodgerBlue And _
                              Me.Controls.Find("rtbCard" & Card & "O4", True)(0).BackColor = DodgerBlue Then

                ElseIf (Me.Controls.Find("rtbCard" & Card & "N2", True)(0).BackColor = Red Or Me.Controls.Find("rtbCard" & Card & "N2", True)(0).BackColor = DodgerBlue) And _
                    (Me.Controls.Find("rtbCard" & Card & "N3", True)(0).BackColor = Red Or Me.Controls.Find("rtbCard" & Card & "N3", True)(0).BackColor = DodgerBlue) And _
                    (Me.Controls.Find("rtbCard" & Card & "N4", True)(0).BackColor = Red Or Me.Controls.Find("rtbCard" & Card & "N4", True)(0).BackColor = DodgerBlue) And _
                    (Me.Controls.Find("rtbCard" & Card & "G2", True)(0).BackColor = Red Or Me.Controls.Find("rtbCard" & Card & "G2", True)(0).BackColor = DodgerBlue) And _
                    (Me.Controls.Find("rtbCard" & Card & "G4", True)(0).BackColor = Red Or Me.Controls.Find("rtbCard" & Card & "G4", True)(0).BackColor = DodgerBlue) And _
                    (Me.Controls.Find("rtbCard" & Card & "O2", True)(0).BackColor = Red Or Me.Controls.Find("rtbCard" & Card & "O2", True)(0).BackColor = DodgerBlue) And _
                    (Me.Controls.Find("rtbCard" & Card & "O4", True)(0).BackColor = Red Or Me.Controls.Find("rtbCard" & Card & "O4", True)(0).BackColor = DodgerBlue) Then

                    ' This window shares N3 and N4 with window 9, so repainting here can leave
                    ' those cells DodgerBlue before window 9 is tested later in the same pass.
                    Me.Controls.Find("rtbCard" & Card & "N2", True)(0).BackColor = DodgerBlue
                    Me.Controls.Find("rtbCard" & Card & "N3", True)(0).BackColor = DodgerBlue
                    Me.Controls.Find("rtbCard" & Card & "N4", True)(0).BackColor = DodgerBlue
                    Me.Controls.Find("rtbCard" & Card & "G2", True)(0).BackColor = DodgerBlue
                    Me.Controls.Find("rtbCard" & Card & "G4", True)(0).BackColor = DodgerBlue
                    Me.Controls.Find("rtbCard" & Card & "O2", True)(0).BackColor = DodgerBlue
                    Me.Controls.Find("rtbCard" & Card & "O4", True)(0).BackColor = DodgerBlue
                    Me.Controls.Find("rtbCard" & Card & "N3", True)(0).ForeColor = DodgerBlue

                    flagJackpot = True
                End If

                ' Window 7 is the bottom-left square, columns B–N over rows 3–5; N3 is now the
                ' right end of the top arm rather than part of the left column.
                If Me.Controls.Find("rtbCard" & Card & "B3", True)(0).BackColor = DodgerBlue And _
                              Me.Controls.Find("rtbCard" & Card & "B4", True)(0).BackColor = DodgerBlue And _
                              Me.Controls.Find("rtbCard" & Card & "B5", True)(0).BackColor = DodgerBlue And _
                              Me.Controls.Find("rtbCard" & Card & "I3", True)(0).BackColor = DodgerBlue And _
                              Me.Controls.Find("rtbCard" & Card & "I5", True)(0).BackColor = DodgerBlue And _
                              Me.Controls.Find("rtbCard" & Card & "N3", True)(0).BackColor = DodgerBlue And _
                              Me.Controls.Find("rtbCard" & Card & "N5", True)(0).BackColor = DodgerBlue Then

                ElseIf (Me.Controls.Find("rtbCard" & Card & "B3", True)(0).BackColor = Red Or Me.Controls.Find("rtbCard" & Card & "B3", True)(0).BackColor = DodgerBlue) And _
                    (Me.Controls.Find("rtbCard" & Card & "B4", True)(0).BackColor = Red Or Me.Controls.Find("rtbCard" & Card & "B4", True)(0).BackColor = DodgerBlue) And _
                    (Me.Controls.Find("rtbCard" & Card & "B5", True)(0).BackColor = Red Or Me.Controls.Find("rtbCard" & Card & "B5", True)(0).BackColor = DodgerBlue) And _
                    (Me.Controls.Find("rtbCard" & Card & "I3", True)(0).BackColor = Red Or Me.Controls.Find("rtbCard" & Card & "I3", True)(0).BackColor = DodgerBlue) And _
                    (Me.Controls.Find("rtbCard" & Card & "I5", True)(0).BackColor = Red Or Me.Controls.Find("rtbCard" & Card & "I5", True)(0).BackColor = DodgerBlue) And _
                    (Me.Controls.Find("rtbCard" & Card & "N3", True)(0).BackColor = Red Or Me.Controls.Find("rtbCard" & Card & "N3", True)(0).BackColor = DodgerBlue) And _
                    (Me.Controls.Find("rtbCard" & Card & "N5", True)(0).BackColor = Red Or Me.Controls.Find("rtbCard" & Card & "N5", True)(0).BackColor = DodgerBlue) Then

                    Me.Controls.Find("rtbCard" & Card & "B3", True)(0).BackColor = DodgerBlue
                    Me.Controls.Find("rtbCard" & Card & "B4", True)(0).BackColor = DodgerBlue
                    Me.Controls.Find("rtbCard" & Card & "B5", True)(0).BackColor = DodgerBlue
                    Me.Controls.Find("rtbCard" & Card & "I3", True)(0).BackColor = DodgerBlue
                    Me.Controls.Find("rtbCard" & Card & "I5", True)(0).BackColor = DodgerBlue
                    Me.Controls.Find("rtbCard" & Card & "N3", True)(0).BackColor = DodgerBlue
                    Me.Controls.Find("rtbCard" & Card & "N5", True)(0).BackColor = DodgerBlue
                    ' N3 sits in this window's top arm, so the same ForeColor change is applied.
                    Me.Controls.Find("rtbCard" & Card & "N3", True)(0).ForeColor = DodgerBlue

                    flagJackpot = True
                End If

                ' Window 8 covers columns I–G over rows 3–5, with I3–I5 as the left column and N3
                ' as the middle cell of the top arm.
                If Me.Controls.Find("rtbCard" & Card & "I3", True)(0).BackColor = DodgerBlue And _
                              Me.Controls.Find("rtbCard" & Card & "I4", True)(0).BackColor = DodgerBlue And _
                              Me.Controls.Find("rtbCard" & Card & "I5", True)(0).BackColor = DodgerBlue And _
                              Me.Controls.Find("rtbCard" & Card & "N3", True)(0).BackColor = DodgerBlue And _
                              Me.Controls.Find("rtbCard" & Card & "N5", True)(0).BackColor = DodgerBlue And _
                              Me.Controls.Find("rtbCard" & Card & "G3", True)(0).BackColor = DodgerBlue And _
                              Me.Controls.Find("rtbCard" & Card & "G5", True)(0).BackColor = DodgerBlue Then

                ElseIf (Me.Controls.Find("rtbCard" & Card & "I3", True)(0).BackColor = Red Or Me.Controls.Find("rtbCard" & Card & "I3", True)(0).BackColor = DodgerBlue) And _
                    (Me.Controls.Find("rtbCard" & Card & "I4", True)(0).BackColor = Red Or Me.Controls.Find("rtbCard" & Card & "I4", True)(0).BackColor = DodgerBlue) And _
                    (Me.Controls.Find("rtbCard" & Card & "I5", True)(0).BackColor = Red Or Me.Controls.Find("rtbCard" & Card & "I5", True)(0).BackColor = DodgerBlue) And _
                    (Me.Controls.Find("rtbCard" & Card & "N3", True)(0).BackColor = Red Or Me.Controls.Find("rtbCard" & Card & "N3", True)(0).BackColor = DodgerBlue) And _
                    (Me.Controls.Find("rtbCard" & Card & "N5", True)(0).BackColor = Red Or Me.Controls.Find("rtbCard" & Card & "N5", True)(0).BackColor = DodgerBlue) And _
                    (Me.Controls.Find("rtbCard" & Card & "G3", True)(0).BackColor = Red Or Me.Controls.Find("rtbCard" & Card & "G3", True)(0).BackColor = DodgerBlue) And _
                    (Me.Controls.Find("rtbCard" & Card & "G5", True)(0).BackColor = Red Or Me.Controls.Find("rtbCard" & Card & "G5", True)(0).BackColor = DodgerBlue) Then

                    Me.Controls.Find("rtbCard" & Card & "I3", True)(0).BackColor = DodgerBlue
                    Me.Controls.Find("rtbCard" & Card & "I4", True)(0).BackColor = DodgerBlue
                    Me.Controls.Find("rtbCard" & Card & "I5", True)(0).BackColor = DodgerBlue
                    Me.Controls.Find("rtbCard" & Card & "N3", True)(0).BackColor = DodgerBlue
                    Me.Controls.Find("rtbCard" & Card & "N5", True)(0).BackColor = DodgerBlue
                    Me.Controls.Find("rtbCard" & Card & "G3", True)(0).BackColor = DodgerBlue
                    Me.Controls.Find("rtbCard" & Card & "G5", True)(0).BackColor = DodgerBlue
                    Me.Controls.Find("rtbCard" & Card & "N3", True)(0).ForeColor = DodgerBlue

                    ' A card can raise the flag from several windows in one call; the result is
                    ' the same single True.
                    flagJackpot = True
                End If

                ' Window 9, the last, is the bottom-right square: columns N–O over rows 3–5. N3 is
                ' the top of its left column, which makes N3 a member of seven of the nine
                ' windows, all but windows 4 and 5.
                If Me.Controls.Find("rtbCard" & Card & "N3", True)(0).BackColor = DodgerBlue And _
                                Me.Controls.Find("rtbCard" & Card & "N4", True)(0).BackColor = DodgerBlue And _
                                Me.Controls.Find("rtbCard" & Card & "N5", True)(0).BackColor = DodgerBlue And _
                                Me.Controls.Find("rtbCard" & Card & "G3", True)(0).BackColor = DodgerBlue And _
                                Me.Controls.Find("rtbCard" & Card & "G5", True)(0).BackColor = DodgerBlue And _
                                Me.Controls.Find("rtbCard" & Card & "O3", True)(0).BackColor = DodgerBlue And _
                                Me.Controls.Find("rtbCard" & Card & "O5", True)(0).BackColor = DodgerBlue Then

                ElseIf (Me.Controls.Find("rtbCard" & Card & "N3", True)(0).BackColor = Red Or Me.Controls.Find("rtbCard" & Card & "N3", True)(0).BackColor = DodgerBlue) And _
                (Me.Controls.Find("rtbCard" & Card & "N4", True)(0).BackColor = Red Or Me.Controls.Find("rtbCard" & Card & "N4", True)(0).BackColor = DodgerBlue) And _
                (Me.Controls.Find("rtbCard" & Card & "N5", True)(0).BackColor = Red Or Me.Controls.Find("rtbCard" & Card & "N5", True)(0).BackColor = DodgerBlue) And _
                (Me.Controls.Find("rtbCard" & Card & "G3", True)(0).BackColor = Red Or Me.Controls.Find("rtbCard" & Card & "G3", True)(0).BackColor = DodgerBlue) And _
                (Me.Controls.Find("rtbCard" & Card & "G5", True)(0).BackColor = Red Or Me.Controls.Find("rtbCard" & Card & "G5", True)(0).BackColor = DodgerBlue) And _
                (Me.Controls.Find("rtbCard" & Card & "O3", True)(0).BackColor = Red Or Me.Controls.Find("rtbCard" & Card & "O3", True)(0).BackColor = DodgerBlue) And _
                (Me.Controls.Find("rtbCard" & Card & "O5", True)(0).BackColor = Red Or Me.Controls.Find("rtbCard" & Card & "O5", True)(0).BackColor = DodgerBlue) Then

                    Me.Controls.Find("rtbCard" & Card & "N3", True)(0).BackColor = DodgerBlue
                    Me.Controls.Find("rtbCard" & Card & "N4", True)(0).BackColor = DodgerBlue
                    Me.Controls.Find("rtbCard" & Card & "N5", True)(0).BackColor = DodgerBlue
                    Me.Controls.Find("rtbCard" & Card & "G3", True)(0).BackColor = DodgerBlue
                    Me.Controls.Find("rtbCard" & Card & "G5", True)(0).BackColor = DodgerBlue
                    Me.Controls.Find("rtbCard" & Card & "O3", True)(0).BackColor = DodgerBlue
                    Me.Controls.Find("rtbCard" & Card & "O5", True)(0).BackColor = DodgerBlue
                    Me.Controls.Find("rtbCard" & Card & "N3", True)(0).ForeColor = DodgerBlue

                    flagJackpot = True
                End If

            End If
            ' Unregistered cards still reach this increment, so the loop always makes ten passes
            ' and stops once Card becomes 11.
            Card += 1
        Loop While Card <= 10
    End Sub
End Class
