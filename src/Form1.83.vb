' Finds a small X shape on up to ten cards laid out as grids of rich text boxes, and marks each
' newly completed X in blue. The one routine walks card numbers 1 through 10 and looks up controls
' by names built from parts, such as rtbCard3G4. It reads each cell's state only from its
' BackColor: Red counts as marked, and DodgerBlue counts as part of an X that has already been
' completed. For every 3-by-3 window over the columns B, I, N, G, O and rows 1 to 5, it tests the
' four corners and the centre. A newly completed window is recoloured and the form field flagBingo
' is set, which is the only result the routine passes back.
Imports System.Drawing.Imaging
Imports System.Drawing.Printing
Imports System.Media

Partial Public Class Form1
    Inherits Form

#Region "Mini Scripts"

    ''' <summary>
    ''' Makes one full pass over all ten card slots. It takes no parameters and returns nothing, so
    ''' its whole effect is on control colours and flagBingo. Nine windows are checked in a fixed
    ''' order: rows 1–3 across the column triples B-I-N, I-N-G and N-G-O, then rows 2–4, then rows
    ''' 3–5. Every window uses the same two-branch test. Windows overlap and are recoloured as soon
    ''' as they are found, so a window checked later in the same pass sees blue left by earlier
    ''' ones.
    ''' </summary>
    Private Sub MiniX()

        ' Card numbers start at 1 to match control names such as lblRegisterCard1. The loop stops
        ' after 10, so no slot beyond ten is ever examined.
        Dim ctr As Integer = 1

        ' Every Find below takes element (0) of its result without checking the length. So
        ' lblRegisterCard1 to lblRegisterCard10 must all exist, and a registered card must have
        ' every cell its windows name, or an IndexOutOfRangeException ends the pass.
        Do Until ctr > 10
            ' Only cards whose label text equals exactly "Card Registered" are tested. Other slots
            ' are skipped, and their cells are never looked up.
            If Me.Controls.Find("lblRegisterCard" & ctr, True)(0).Text = "Card Registered" Then

                ' Window B-I-N, rows 1–3: corners B1, B3, N1, N3 and centre I2. The empty Then
                ' branch treats a window whose five cells are all DodgerBlue as already done, so
                ' it is neither recoloured nor counted again. The ElseIf accepts any mix of Red
                ' and DodgerBlue, which means at least one cell is Red when it runs; one cell of
                ' any other colour fails it. VB's And and Or do not short-circuit, so every lookup
                ' runs. The trailing = True binds only to the last bracket and leaves its value
                ' unchanged.
                If Me.Controls.Find("rtbCard" & ctr & "B1", True)(0).BackColor = Color.DodgerBlue And _
                        Me.Controls.Find("rtbCard" & ctr & "B3", True)(0).BackColor = Color.DodgerBlue And _
                        Me.Controls.Find("rtbCard" & ctr & "I2", True)(0).BackColor = Color.DodgerBlue And _
                        Me.Controls.Find("rtbCard" & ctr & "N1", True)(0).BackColor = Color.DodgerBlue And _
                        Me.Controls.Find("rtbCard" & ctr & "N3", True)(0).BackColor = Color.DodgerBlue Then

                ElseIf (Me.Controls.Find("rtbCard" & ctr & "B1", True)(0).BackColor = Color.Red Or _
                    Me.Controls.Find("rtbCard" & ctr & "B1", True)(0).BackColor = Color.DodgerBlue) And _
                        (Me.Controls.Find("rtbCard" & ctr & "B3", True)(0).BackColor = Color.Red Or _
                    Me.Controls.Find("rtbCard" & ctr & "B3", True)(0).BackColor = Color.DodgerBlue) And _
                        (Me.Controls.Find("rtbCard" & ctr & "I2", True)(0).BackColor = Color.Red Or _
                    Me.Controls.Find("rtbCard" & ctr & "I2", True)(0).BackColor = Color.DodgerBlue) And _
                        (Me.Controls.Find("rtbCard" & ctr & "N1", True)(0).BackColor = Color.Red Or _
                    Me.Controls.Find("rtbCard" & ctr & "N1", True)(0).BackColor = Color.DodgerBlue) And _
                        (Me.Controls.Find("rtbCard" & ctr & "N3", True)(0).BackColor = Color.Red Or _
                    Me.Controls.Find("rtbCard" & ctr & "N3", True)(0).BackColor = Color.DodgerBlue) = True Then

                    ' Example: if B1, I2 and N3 are Red, and B3 and N1 are already blue from
                    ' another window, the ElseIf holds and all five turn blue here. That full
                    ' repaint is what lets the empty Then branch recognise this window on later
                    ' passes.
                    Me.Controls.Find("rtbCard" & ctr & "B1", True)(0).BackColor = Color.DodgerBlue
                    Me.Controls.Find("rtbCard" & ctr & "B3", True)(0).BackColor = Color.DodgerBlue
                    Me.Controls.Find("rtbCard" & ctr & "I2", True)(0).BackColor = Color.DodgerBlue
                    Me.Controls.Find("rtbCard" & ctr & "N1", True)(0).BackColor = Color.DodgerBlue
                    Me.Controls.Find("rtbCard" & ctr & "N3", True)(0).BackColor = Color.DodgerBlue
                    ' N3's text colour is set to match its background, so whatever text it holds
                    ' can no longer be seen against it. Every window that includes N3 repeats this
                    ' step, while other cells keep their text colour.
                    Me.Controls.Find("rtbCard" & ctr & "N3", True)(0).ForeColor = Color.DodgerBlue

                    ' flagBingo is only ever set to True in this routine and is never cleared
                    ' here. A True left from an earlier call therefore stays True through later
                    ' calls that find nothing new.
                    flagBingo = True

                End If

                ' Window I-N-G, rows 1–3: corners I1, I3, G1, G3 and centre N2. It uses the same
                ' already-blue skip and Red-or-blue completion test as the first window.
                If Me.Controls.Find("rtbCard" & ctr & "I1", True)(0).BackColor = Color.DodgerBlue And _
                        Me.Controls.Find("rtbCard" & ctr & "I3", True)(0).BackColor = Color.DodgerBlue And _
                        Me.Controls.Find("rtbCard" & ctr & "N2", True)(0).BackColor = Color.DodgerBlue And _
                        Me.Controls.Find("rtbCard" & ctr & "G1", True)(0).BackColor = Color.DodgerBlue And _
                        Me.Controls.Find("rtbCard" & ctr & "G3", True)(0).BackColor = Color.DodgerBlue Then

                ElseIf (Me.Controls.Find("rtbCard" & ctr & "I1", True)(0).BackColor = Color.Red Or _
                        Me.Controls.Find("rtbCard" & ctr & "I1", True)(0).BackColor = Color.DodgerBlue) And _
                        (Me.Controls.Find("rtbCard" & ctr & "I3", True)(0).BackColor = Color.Red Or _
                         Me.Controls.Find("rtbCard" & ctr & "I3", True)(0).BackColor = Color.DodgerBlue) And _
                        (Me.Controls.Find("rtbCard" & ctr & "N2", True)(0).BackColor = Color.Red Or _
                         Me.Controls.Find("rtbCard" & ctr & "N2", True)(0).BackColor = Color.DodgerBlue) And _
                        (Me.Controls.Find("rtbCard" & ctr & "G1", True)(0).BackColor = Color.Red Or _
                         Me.Controls.Find("rtbCard" & ctr & "G1", True)(0).BackColor = Color.DodgerBlue) And _
                        (Me.Controls.Find("rtbCard" & ctr & "G3", True)(0).BackColor = Color.Red Or _
                         Me.Controls.Find("rtbCard" & ctr & "G3", True)(0).BackColor = Color.DodgerBlue) = True Then

                    ' This window does not include N3, so no text colour changes here.
                    Me.Controls.Find("rtbCard" & ctr & "I1", True)(0).BackColor = Color.DodgerBlue
                    Me.Controls.Find("rtbCard" & ctr & "I3", True)(0).BackColor = Color.DodgerBlue
                    Me.Controls.Find("rtbCard" & ctr & "N2", True)(0).BackColor = Color.DodgerBlue
                    Me.Controls.Find("rtbCard" & ctr & "G1", True)(0).BackColor = Color.DodgerBlue
                    Me.Controls.Find("rtbCard" & ctr & "G3", True)(0).BackColor = Color.DodgerBlue

                    ' Each completed window sets the same flag. Completing several windows in one
                    ' pass gives the same result as completing one, and no count or card number is
                    ' recorded.
                    flagBingo = True
                End If

                ' Window N-G-O, rows 1–3: corners N1, N3, O1, O3 and centre G2. N1 and N3 are
                ' shared with the first window. If that window was just completed, both are
                ' already blue, and only G2, O1 and O3 still need to be Red or blue for this one
                ' to complete.
                If Me.Controls.Find("rtbCard" & ctr & "N1", True)(0).BackColor = Color.DodgerBlue And _
                       Me.Controls.Find("rtbCard" & ctr & "N3", True)(0).BackColor = Color.DodgerBlue And _
                       Me.Controls.Find("rtbCard" & ctr & "G2", True)(0).BackColor = Color.DodgerBlue And _
                       Me.Controls.Find("rtbCard" & ctr & "O1", True)(0).BackColor = Color.DodgerBlue And _
                       Me.Controls.Find("rtbCard" & ctr & "O3", True)(0).BackColor = Color.DodgerBlue Then

                ElseIf (Me.Controls.Find("rtbCard" & ctr & "N1", True)(0).BackColor = Color.Red Or _
                       Me.Controls.Find("rtbCard" & ctr & "N1", True)(0).BackColor = Color.DodgerBlue) And _
                       (Me.Controls.Find("rtbCard" & ctr & "N3", True)(0).BackColor = Color.Red Or _
                        Me.Controls.Find("rtbCard" & ctr & "N3", True)(0).BackColor = Color.DodgerBlue) And _
                       (Me.Controls.Find("rtbCard" & ctr & "G2", True)(0).BackColor = Color.Red Or _
                        Me.Controls.Find("rtbCard" & ctr & "G2", True)(0).BackColor = Color.DodgerBlue) And _
                       (Me.Controls.Find("rtbCard" & ctr & "O1", True)(0).BackColor = Color.Red Or _
                        Me.Controls.Find("rtbCard" & ctr & "O1", True)(0).BackColor = Color.DodgerBlue) And _
                       (Me.Controls.Find("rtbCard" & ctr & "O3", True)(0).BackColor = Color.Red Or _
                        Me.Controls.Find("rtbCard" & ctr & "O3", True)(0).BackColor = Color.DodgerBlue) = True Then

                    ' Cells shared with earlier windows are repainted even when already blue;
                    ' setting the same colour again changes nothing.
                    Me.Controls.Find("rtbCard" & ctr & "N1", True)(0).BackColor = Color.DodgerBlue
                    Me.Controls.Find("rtbCard" & ctr & "N3", True)(0).BackColor = Color.DodgerBlue
                    Me.Controls.Find("rtbCard" & ctr & "N3", True)(0).ForeColor = Color.DodgerBlue
                    Me.Controls.Find("rtbCard" & ctr & "G2", True)(0).BackColor = Color.DodgerBlue
                    Me.Controls.Find("rtbCard" & ctr & "O1", True)(0).BackColor = Color.DodgerBlue
                    Me.Controls.Find("rtbCard" & ctr & "O3", True)(0).BackColor = Color.DodgerBlue

                    flagBingo = True

                End If

                ' Window B-I-N, rows 2–4: corners B2, B4, N2, N4 and centre I3. It is the first of
                ' the three windows shifted down one row.
                If Me.Controls.Find("rtbCard" & ctr & "B2", True)(0).BackColor = Color.DodgerBlue And _
                        Me.Controls.Find("rtbCard" & ctr & "B4", True)(0).BackColor = Color.DodgerBlue And _
                        Me.Controls.Find("rtbCard" & ctr & "I3", True)(0).BackColor = Color.DodgerBlue And _
                        Me.Controls.Find("rtbCard" & ctr & "N2", True)(0).BackColor = Color.DodgerBlue And _
                        Me.Controls.Find("rtbCard" & ctr & "N4", True)(0).BackColor = Color.DodgerBlue Then

                ElseIf (Me.Controls.Find("rtbCard" & ctr & "B2", True)(0).BackColor = Color.Red Or _
                        Me.Controls.Find("rtbCard" & ctr & "B2", True)(0).BackColor = Color.DodgerBlue) And _
                        (Me.Controls.Find("rtbCard" & ctr & "B4", True)(0).BackColor = Color.Red Or _
                        Me.Controls.Find("rtbCard" & ctr & "B4", True)(0).BackColor = Color.DodgerBlue) And _
                        (Me.Controls.Find("rtbCard" & ctr & "I3", True)(0).BackColor = Color.Red Or _
                        Me.Controls.Find("rtbCard" & ctr & "I3", True)(0).BackColor = Color.DodgerBlue) And _
                        (Me.Controls.Find("rtbCard" & ctr & "N2", True)(0).BackColor = Color.Red Or _
                        Me.Controls.Find("rtbCard" & ctr & "N2", True)(0).BackColor = Color.DodgerBlue) And _
                        (Me.Controls.Find("rtbCard" & ctr & "N4", True)(0).BackColor = Color.Red Or _
                        Me.Controls.Find("rtbCard" & ctr & "N4", True)(0).BackColor = Color.DodgerBlue) = True Then

                    ' I3 and N2 also belong to other windows, so completing this window can leave
                    ' parts of those windows blue before they are checked.
                    Me.Controls.Find("rtbCard" & ctr & "B2", True)(0).BackColor = Color.DodgerBlue
                    Me.Controls.Find("rtbCard" & ctr & "B4", True)(0).BackColor = Color.DodgerBlue
                    Me.Controls.Find("rtbCard" & ctr & "I3", True)(0).BackColor = Color.DodgerBlue
                    Me.Controls.Find("rtbCard" & ctr & "N2", True)(0).BackColor = Color.DodgerBlue
                    Me.Controls.Find("rtbCard" & ctr & "N4", True)(0).BackColor = Color.DodgerBlue

                    flagBingo = True

                End If

                ' Window I-N-G, rows 2–4, centred on N3, the middle cell of the five-by-five grid.
                ' Worked case: if B-I-N 1–3, N-G-O 1–3, B-I-N 3–5 and N-G-O 3–5 have all been
                ' completed, then I2, G2, I4 and G4 are already blue, and so is N3. This window
                ' then matches the empty Then branch and is treated as done without setting
                ' flagBingo by itself.
                If Me.Controls.Find("rtbCard" & ctr & "I2", True)(0).BackColor = Color.DodgerBlue And _
                            Me.Controls.Find("rtbCard" & ctr & "I4", True)(0).BackColor = Color.DodgerBlue And _
                            Me.Controls.Find("rtbCard" & ctr & "N3", True)(0).BackColor = Color.DodgerBlue And _
                            Me.Controls.Find("rtbCard" & ctr & "G2", True)(0).BackColor = Color.DodgerBlue And _
                            Me.Controls.Find("rtbCard" & ctr & "G4", True)(0).BackColor = Color.DodgerBlue Then

                ElseIf (Me.Controls.Find("rtbCard" & ctr & "I2", True)(0).BackColor = Color.Red Or _
                    Me.Controls.Find("rtbCard" & ctr & "I2", True)(0).BackColor = Color.DodgerBlue) And _
                    (Me.Controls.Find("rtbCard" & ctr & "I4", True)(0).BackColor = Color.Red Or _
                     Me.Controls.Find("rtbCard" & ctr & "I4", True)(0).BackColor = Color.DodgerBlue) And _
                    (Me.Controls.Find("rtbCard" & ctr & "N3", True)(0).BackColor = Color.Red Or _
                     Me.Controls.Find("rtbCard" & ctr & "N3", True)(0).BackColor = Color.DodgerBlue) And _
                    (Me.Controls.Find("rtbCard" & ctr & "G2", True)(0).BackColor = Color.Red Or _
                     Me.Controls.Find("rtbCard" & ctr & "G2", True)(0).BackColor = Color.DodgerBlue) And _
                    (Me.Controls.Find("rtbCard" & ctr & "G4", True)(0).BackColor = Color.Red Or _
                     Me.Controls.Find("rtbCard" & ctr & "G4", True)(0).BackColor = Color.DodgerBlue) = True Then

                    ' These cells are repainted here only when at least one of them was still Red,
                    ' as the ElseIf requires.
                    Me.Controls.Find("rtbCard" & ctr & "I2", True)(0).BackColor = Color.DodgerBlue
                    Me.Controls.Find("rtbCard" & ctr & "I4", True)(0).BackColor = Color.DodgerBlue
                    Me.Controls.Find("rtbCard" & ctr & "N3", True)(0).BackColor = Color.DodgerBlue
                    Me.Controls.Find("rtbCard" & ctr & "N3", True)(0).ForeColor = Color.DodgerBlue
                    Me.Controls.Find("rtbCard" & ctr & "G2", True)(0).BackColor = Color.DodgerBlue
                    Me.Controls.Find("rtbCard" & ctr & "G4", True)(0).BackColor = Color.DodgerBlue

                    flagBingo = True

                End If

                ' Window N-G-O, rows 2–4: corners N2, N4, O2, O4 and centre G3.
                If Me.Controls.Find("rtbCard" & ctr & "N2", True)(0).BackColor = Color.DodgerBlue And _
                            Me.Controls.Find("rtbCard" & ctr & "N4", True)(0).BackColor = Color.DodgerBlue And _
                            Me.Controls.Find("rtbCard" & ctr & "G3", True)(0).BackColor = Color.DodgerBlue And _
                            Me.Controls.Find("rtbCard" & ctr & "O2", True)(0).BackColor = Color.DodgerBlue And _
                            Me.Controls.Find("rtbCard" & ctr & "O4", True)(0).BackColor = Color.DodgerBlue Then

                ElseIf (Me.Controls.Find("rtbCard" & ctr & "N2", True)(0).BackColor = Color.Red Or _
                        Me.Controls.Find("rtbCard" & ctr & "N2", True)(0).BackColor = Color.DodgerBlue) And _
                        (Me.Controls.Find("rtbCard" & ctr & "N4", True)(0).BackColor = Color.Red Or _
                        Me.Controls.Find("rtbCard" & ctr & "N4", True)(0).BackColor = Color.DodgerBlue) And _
                        (Me.Controls.Find("rtbCard" & ctr & "G3", True)(0).BackColor = Color.Red Or _
                        Me.Controls.Find("rtbCard" & ctr & "G3", True)(0).BackColor = Color.DodgerBlue) And _
                        (Me.Controls.Find("rtbCard" & ctr & "O2", True)(0).BackColor = Color.Red Or _
                        Me.Controls.Find("rtbCard" & ctr & "O2", True)(0).BackColor = Color.DodgerBlue) And _
                        (Me.Controls.Find("rtbCard" & ctr & "O4", True)(0).BackColor = Color.Red Or _
                        Me.Controls.Find("rtbCard" & ctr & "O4", True)(0).BackColor = Color.DodgerBlue) = True Then

                    ' No N3 in this window, so only BackColor values change.
                    Me.Controls.Find("rtbCard" & ctr & "N2", True)(0).BackColor = Color.DodgerBlue
                    Me.Controls.Find("rtbCard" & ctr & "N4", True)(0).BackColor = Color.DodgerBlue
                    Me.Controls.Find("rtbCard" & ctr & "G3", True)(0).BackColor = Color.DodgerBlue
                    Me.Controls.Find("rtbCard" & ctr & "O2", True)(0).BackColor = Color.DodgerBlue
                    Me.Controls.Find("rtbCard" & ctr & "O4", True)(0).BackColor = Color.DodgerBlue

                    flagBingo = True
                End If

                ' Window B-I-N, rows 3–5: corners B3, B5, N3, N5 and centre I4. Here the empty
                ' Then sits directly above the ElseIf, with no blank line, but it means the same
                ' as in the other windows.
                If Me.Controls.Find("rtbCard" & ctr & "B3", True)(0).BackColor = Color.DodgerBlue And _
                            Me.Controls.Find("rtbCard" & ctr & "B5", True)(0).BackColor = Color.DodgerBlue And _
                            Me.Controls.Find("rtbCard" & ctr & "I4", True)(0).BackColor = Color.DodgerBlue And _
                            Me.Controls.Find("rtbCard" & ctr & "N3", True)(0).BackColor = Color.DodgerBlue And _
                            Me.Controls.Find("rtbCard" & ctr & "N5", True)(0).BackColor = Color.DodgerBlue Then
                ElseIf (Me.Controls.Find("rtbCard" & ctr & "B3", True)(0).BackColor = Color.Red Or _
                        Me.Controls.Find("rtbCard" & ctr & "B3", True)(0).BackColor = Color.DodgerBlue) And _
                        (Me.Controls.Find("rtbCard" & ctr & "B5", True)(0).BackColor = Color.Red Or _
                        Me.Controls.Find("rtbCard" & ctr & "B5", True)(0).BackColor = Color.DodgerBlue) And _
                        (Me.Controls.Find("rtbCard" & ctr & "I4", True)(0).BackColor = Color.Red Or _
                        Me.Controls.Find("rtbCard" & ctr & "I4", True)(0).BackColor = Color.DodgerBlue) And _
                        (Me.Controls.Find("rtbCard" & ctr & "N3", True)(0).BackColor = Color.Red Or _
                        Me.Controls.Find("rtbCard" & ctr & "N3", True)(0).BackColor = Color.DodgerBlue) And _
                        (Me.Controls.Find("rtbCard" & ctr & "N5", True)(0).BackColor = Color.Red Or _
                        Me.Controls.Find("rtbCard" & ctr & "N5", True)(0).BackColor = Color.DodgerBlue) = True Then

                    ' N3 again gets both BackColor and ForeColor, which keeps its text hidden
                    ' whichever window first completes through it.
                    Me.Controls.Find("rtbCard" & ctr & "B3", True)(0).BackColor = Color.DodgerBlue
                    Me.Controls.Find("rtbCard" & ctr & "B5", True)(0).BackColor = Color.DodgerBlue
                    Me.Controls.Find("rtbCard" & ctr & "I4", True)(0).BackColor = Color.DodgerBlue
                    Me.Controls.Find("rtbCard" & ctr & "N3", True)(0).BackColor = Color.DodgerBlue
                    Me.Controls.Find("rtbCard" & ctr & "N3", True)(0).ForeColor = Color.DodgerBlue
                    Me.Controls.Find("rtbCard" & ctr & "N5", True)(0).BackColor = Color.DodgerBlue

                    flagBingo = True
                End If

                ' Window I-N-G, rows 3–5: corners I3, I5, G3, G5 and centre N4.
                If Me.Controls.Find("rtbCard" & ctr & "I3", True)(0).BackColor = Color.DodgerBlue And _
                            Me.Controls.Find("rtbCard" & ctr & "I5", True)(0).BackColor = Color.DodgerBlue And _
                            Me.Controls.Find("rtbCard" & ctr & "N4", True)(0).BackColor = Color.DodgerBlue And _
                            Me.Controls.Find("rtbCard" & ctr & "G3", True)(0).BackColor = Color.DodgerBlue And _
                            Me.Controls.Find("rtbCard" & ctr & "G5", True)(0).BackColor = Color.DodgerBlue Then

                ElseIf (Me.Controls.Find("rtbCard" & ctr & "I3", True)(0).BackColor = Color.Red Or _
                    Me.Controls.Find("rtbCard" & ctr & "I3", True)(0).BackColor = Color.DodgerBlue) And _
                    (Me.Controls.Find("rtbCard" & ctr & "I5", True)(0).BackColor = Color.Red Or _
                     Me.Controls.Find("rtbCard" & ctr & "I5", True)(0).BackColor = Color.DodgerBlue) And _
                    (Me.Controls.Find("rtbCard" & ctr & "N4", True)(0).BackColor = Color.Red Or _
                     Me.Controls.Find("rtbCard" & ctr & "N4", True)(0).BackColor = Color.DodgerBlue) And _
                    (Me.Controls.Find("rtbCard" & ctr & "G3", True)(0).BackColor = Color.Red Or _
                     Me.Controls.Find("rtbCard" & ctr & "G3", True)(0).BackColor = Color.DodgerBlue) And _
                    (Me.Controls.Find("rtbCard" & ctr & "G5", True)(0).BackColor = Color.Red Or _
                     Me.Controls.Find("rtbCard" & ctr & "G5", True)(0).BackColor = Color.DodgerBlue) = True Then

                    ' G3 is shared with the I-N-G rows 1–3 and N-G-O rows 2–4 windows, so its blue
                    ' may come from any of them.
                    Me.Controls.Find("rtbCard" & ctr & "I3", True)(0).BackColor = Color.DodgerBlue
                    Me.Controls.Find("rtbCard" & ctr & "I5", True)(0).BackColor = Color.DodgerBlue
                    Me.Controls.Find("rtbCard" & ctr & "N4", True)(0).BackColor = Color.DodgerBlue
                    Me.Controls.Find("rtbCard" & ctr & "G3", True)(0).BackColor = Color.DodgerBlue
                    Me.Controls.Find("rtbCard" & ctr & "G5", True)(0).BackColor = Color.DodgerBlue

                    flagBingo = True

                End If

                ' Window N-G-O, rows 3–5: corners N3, N5, O3, O5 and centre G4. It is the last of
                ' the nine, and after it the card is finished for this pass.
                If Me.Controls.Find("rtbCard" & ctr & "N3", True)(0).BackColor = Color.DodgerBlue And _
                            Me.Controls.Find("rtbCard" & ctr & "N5", True)(0).BackColor = Color.DodgerBlue And _
                            Me.Controls.Find("rtbCard" & ctr & "G4", True)(0).BackColor = Color.DodgerBlue And _
                            Me.Controls.Find("rtbCard" & ctr & "O3", True)(0).BackColor = Color.DodgerBlue And _
                            Me.Controls.Find("rtbCard" & ctr & "O5", True)(0).BackColor = Color.DodgerBlue Then

                ElseIf (Me.Controls.Find("rtbCard" & ctr & "N3", True)(0).BackColor = Color.Red Or _
                    Me.Controls.Find("rtbCard" & ctr & "N3", True)(0).BackColor = Color.DodgerBlue) And _
                    (Me.Controls.Find("rtbCard" & ctr & "N5", True)(0).BackColor = Color.Red Or _
                     Me.Controls.Find("rtbCard" & ctr & "N5", True)(0).BackColor = Color.DodgerBlue) And _
                    (Me.Controls.Find("rtbCard" & ctr & "G4", True)(0).BackColor = Color.Red Or _
                     Me.Controls.Find("rtbCard" & ctr & "G4", True)(0).BackColor = Color.DodgerBlue) And _
                    (Me.Controls.Find("rtbCard" & ctr & "O3", True)(0).BackColor = Color.Red Or _
                     Me.Controls.Find("rtbCard" & ctr & "O3", True)(0).BackColor = Color.DodgerBlue) And _
                    (Me.Controls.Find("rtbCard" & ctr & "O5", True)(0).BackColor = Color.Red Or _
                     Me.Controls.Find("rtbCard" & ctr & "O5", True)(0).BackColor = Color.DodgerBlue) = True Then

                    ' N3 gets the same matching text colour here as in every other window that
                    ' contains it.
                    Me.Controls.Find("rtbCard" & ctr & "N3", True)(0).BackColor = Color.DodgerBlue
                    Me.Controls.Find("rtbCard" & ctr & "N3", True)(0).ForeColor = Color.DodgerBlue
                    Me.Controls.Find("rtbCard" & ctr & "N5", True)(0).BackColor = Color.DodgerBlue
                    Me.Controls.Find("rtbCard" & ctr & "G4", True)(0).BackColor = Color.DodgerBlue
                    Me.Controls.Find("rtbCard" & ctr & "O3", True)(0).BackColor = Color.DodgerBlue
                    Me.Controls.Find("rtbCard" & ctr & "O5", True)(0).BackColor = Color.DodgerBlue

                    flagBingo = True

                End If

            End If

            ' The counter advances on every slot, registered or not, so the loop always ends once
            ' card 10 has been handled.
            ctr = ctr + 1

        Loop

    End Sub

#End Region

End Class
