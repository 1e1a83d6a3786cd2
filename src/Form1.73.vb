' Scans up to ten bingo-style cards, each a 5x5 grid of controls named by card number, column
' letter (B, I, N, G, O) and row 1 to 5, looking for a seven-cell C shape. The only game state is
' each cell's BackColor: Red marks a cell, and DodgerBlue marks a cell that already belongs to a
' found shape. For each registered card, MiniC tests the C at nine positions, and when all seven
' cells are marked but not yet all blue, it recolours them DodgerBlue and sets the shared
' flagBingo field. The form's controls are both the display and the data, so the naming scheme and
' the two colours must match whatever code marks cells.
Imports VB = Microsoft.VisualBasic
Imports System.Drawing.Printing
Imports System.Drawing.Text

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' MiniC takes no arguments and returns nothing; its only outputs are cell colours and
    ''' flagBingo. Each call is a full rescan. Every Controls.Find searches the whole control tree
    ''' recursively (second argument True), and VB's And and Or do not short-circuit, so every
    ''' lookup in a condition runs even after its result is known. Each name looked up must exist,
    ''' because indexing (0) into the empty array that Find returns for an unknown name raises an
    ''' IndexOutOfRangeException.
    ''' </summary>
    Private Sub MiniC()
        ' Cards are numbered 1 through 10 and the number is joined straight into the name, so x =
        ' 1 gives "rtbCard1B1" and x = 10 gives "rtbCard10B1". Because a column letter always
        ' follows the number, the two names cannot collide. Adding cards means raising this bound
        ' and creating controls that follow the same scheme.
        For x As Integer = 1 To 10
            ' Only cards whose label text equals "Card Registered" are scanned. Any other text,
            ' including an empty label, skips all nine shape checks for that card, but the label
            ' control itself must still exist for the lookup to succeed.
            If Me.Controls.Find("lblRegisterCard" & x, True)(0).Text = "Card Registered" Then

                ' First of nine blocks that share one form, each testing the same C shape shifted
                ' across the grid: a full left column of three cells plus the top and bottom cells
                ' of the next two columns, leaving the centre and right-middle cells open. This
                ' block covers columns B–N, rows 1–3, with I2 and N2 open. The guard skips the
                ' block when all seven cells are already DodgerBlue, so a shape found earlier does
                ' not raise the flag again. Since the guard only reads colour, a shape whose cells
                ' were all turned blue by overlapping shapes is skipped too.
                If Not (Me.Controls.Find("rtbCard" & x & "B1", True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & x & "B2", True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & x & "B3", True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & x & "I1", True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & x & "I3", True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & x & "N1", True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & x & "N3", True)(0).BackColor = Color.DodgerBlue) Then
                    ' A cell counts as marked when its BackColor is Red or DodgerBlue, so cells
                    ' already used by another shape still count toward this one. Example: B1, B2,
                    ' B3, I1, I3 and N1 are Red and N3 is DodgerBlue; the guard passes (not all
                    ' blue) and so does this test. If N1 held any other colour, nothing would
                    ' change. Color equality also compares whether a colour is a named known
                    ' colour, so cells must be set with Color.Red and Color.DodgerBlue, not with
                    ' an equal ARGB value built another way.
                    If (Me.Controls.Find("rtbCard" & x & "B1", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & x & "B1", True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & x & "B2", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & x & "B2", True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & x & "B3", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & x & "B3", True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & x & "I1", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & x & "I1", True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & x & "I3", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & x & "I3", True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & x & "N1", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & x & "N1", True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & x & "N3", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & x & "N3", True)(0).BackColor = Color.DodgerBlue) Then

                        ' Turning all seven cells blue records that the shape was found. The guard
                        ' above reads this on later calls, and the blocks that follow in this same
                        ' pass see these cells as marked.
                        Me.Controls.Find("rtbCard" & x & "B1", True)(0).BackColor = Color.DodgerBlue
                        Me.Controls.Find("rtbCard" & x & "B2", True)(0).BackColor = Color.DodgerBlue
                        Me.Controls.Find("rtbCard" & x & "B3", True)(0).BackColor = Color.DodgerBlue
                        Me.Controls.Find("rtbCard" & x & "I1", True)(0).BackColor = Color.DodgerBlue
                        Me.Controls.Find("rtbCard" & x & "I3", True)(0).BackColor = Color.DodgerBlue
                        Me.Controls.Find("rtbCard" & x & "N1", True)(0).BackColor = Color.DodgerBlue
                        Me.Controls.Find("rtbCard" & x & "N3", True)(0).BackColor = Color.DodgerBlue
                        ' Every shape that contains cell N3 also sets that cell's ForeColor to
                        ' DodgerBlue, matching its new BackColor, so any text in N3 no longer
                        ' stands out from its background. The two shapes at rows 2–4 in columns
                        ' B–N and I–G do not include N3 and leave out this step.
                        Me.Controls.Find("rtbCard" & x & "N3", True)(0).ForeColor = Color.DodgerBlue
                        ' flagBingo is a field shared with the rest of the form. This method only
                        ' ever sets it True and nothing here sets it back to False, so it means at
                        ' least one new shape has been found since other code last cleared it.
                        flagBingo = True
                    End If
                End If

                ' Same shape moved one column right, to columns I–G and rows 1–3, with N2 and G2
                ' open. I1 and I3 overlap the first shape, so finding one shape can supply blue
                ' cells toward this one.
                If Not (Me.Controls.Find("rtbCard" & x & "I1", True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & x & "I2", True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & x & "I3", True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & x & "N1", True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & x & "N3", True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & x & "G1", True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & x & "G3", True)(0).BackColor = Color.DodgerBlue) Then
                    ' Same marked test over I1, I2, I3, N1, N3, G1 and G3; any cell that is
                    ' neither Red nor DodgerBlue blocks the shape.
                    If (Me.Controls.Find("rtbCard" & x & "I1", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & x & "I1", True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & x & "I2", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & x & "I2", True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & x & "I3", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & x & "I3", True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & x & "N1", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & x & "N1", True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & x & "N3", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & x & "N3", True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & x & "G1", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & x & "G1", True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & x & "G3", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & x & "G3", True)(0).BackColor = Color.DodgerBlue) Then

                        Me.Controls.Find("rtbCard" & x & "I1", True)(0).BackColor = Color.DodgerBlue
                        Me.Controls.Find("rtbCard" & x & "I2", True)(0).BackColor = Color.DodgerBlue
                        Me.Controls.Find("rtbCard" & x & "I3", True)(0).BackColor = Color.DodgerBlue
                        Me.Controls.Find("rtbCard" & x & "N1", True)(0).BackColor = Color.DodgerBlue
                        Me.Controls.Find("rtbCard" & x & "N3", True)(0).BackColor = Color.DodgerBlue
                        Me.Controls.Find("rtbCard" & x & "G1", True)(0).BackColor = Color.DodgerBlue
                        Me.Controls.Find("rtbCard" & x & "G3", True)(0).BackColor = Color.DodgerBlue
                        Me.Controls.Find("rtbCard" & x & "N3", True)(0).ForeColor = Color.DodgerBlue
                        flagBingo = True
                    End If
                End If

                If Not (Me.Controls.Find("rtbCard" & x & "N1", True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & x & "N2", True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & x & "N3", True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & x & "G1", True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & x & "G3", True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & x & "O1", True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & x & "O3", True)(0).BackColor = Color.DodgerBlue) Then
                    If (Me.Controls.Find("rtbCard" & x & "N1", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & x & "N1", True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & x & "N2", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & x & "N2", True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & x & "N3", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & x & "N3", True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & x & "G1", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & x & "G1", True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & x & "G3", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & x & "G3", True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & x & "O1", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & x & "O1", True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & x & "O3", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & x & "O3", True)(0).BackColor = Color.DodgerBlue) Then

                        Me.Controls.Find("rtbCard" & x & "N1", True)(0).BackColor = Color.DodgerBlue
                        Me.Controls.Find("rtbCard" & x & "N2", True)(0).BackColor = Color.DodgerBlue
                        Me.Controls.Find("rtbCard" & x & "N3", True)(0).BackColor = Color.DodgerBlue
                        Me.Controls.Find("rtbCard" & x & "G1", True)(0).BackColor = Color.DodgerBlue
                        Me.Controls.Find("rtbCard" & x & "G3", True)(0).BackColor = Color.DodgerBlue
                        Me.Controls.Find("rtbCard" & x & "O1", True)(0).BackColor = Color.DodgerBlue
                        Me.Controls.Find("rtbCard" & x & "O3", True)(0).BackColor = Color.DodgerBlue
                        ' N3 is the left column's bottom cell here, so its text colour is matched
                        ' to the blue background as in the other shapes that contain it.
                        Me.Controls.Find("rtbCard" & x & "N3", True)(0).ForeColor = Color.DodgerBlue
                        flagBingo = True
                    End If
                End If

                ' Second row band: the shape moves down one row to rows 2–4, starting again at
                ' column B. The open cells here are I3 and N3, which is why this block has no
                ' ForeColor line.
                If Not (Me.Controls.Find("rtbCard" & x & "B2", True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & x & "B3", True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & x & "B4", True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & x & "I2", True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & x & "I4", True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & x & "N2", True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & x & "N4", True)(0).BackColor = Color.DodgerBlue) Then
                    If (Me.Controls.Find("rtbCard" & x & "B2", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & x & "B2", True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & x & "B3", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & x & "B3", True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & x & "B4", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & x & "B4", True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & x & "I2", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & x & "I2", True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & x & "I4", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & x & "I4", True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & x & "N2", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & x & "N2", True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & x & "N4", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & x & "N4", True)(0).BackColor = Color.DodgerBlue) Then

                        Me.Controls.Find("rtbCard" & x & "B2", True)(0).BackColor = Color.DodgerBlue
                        Me.Controls.Find("rtbCard" & x & "B3", True)(0).BackColor = Color.DodgerBlue
                        Me.Controls.Find("rtbCard" & x & "B4", True)(0).BackColor = Color.DodgerBlue
                        Me.Controls.Find("rtbCard" & x & "I2", True)(0).BackColor = Color.DodgerBlue
                        Me.Controls.Find("rtbCard" & x & "I4", True)(0).BackColor = Color.DodgerBlue
                        Me.Controls.Find("rtbCard" & x & "N2", True)(0).BackColor = Color.DodgerBlue
                        Me.Controls.Find("rtbCard" & x & "N4", True)(0).BackColor = Color.DodgerBlue
                        ' No block exits early, so after one shape is found, the remaining
                        ' positions on this card and the later cards are still checked in the same
                        ' call, and several shapes can turn blue at once.
                        flagBingo = True
                    End If
                End If

                ' Columns I–G, rows 2–4, with N3 and G3 open, so N3's ForeColor is again left
                ' alone.
                If Not (Me.Controls.Find("rtbCard" & x & "I2", True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & x & "I3", True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & x & "I4", True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & x & "N2", True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & x & "N4", True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & x & "G2", True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & x & "G4", True)(0).BackColor = Color.DodgerBlue) Then
                    If (Me.Controls.Find("rtbCard" & x & "I2", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & x & "I2", True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & x & "I3", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & x & "I3", True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & x & "I4", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & x & "I4", True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & x & "N2", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & x & "N2", True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & x & "N4", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & x & "N4", True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & x & "G2", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & x & "G2", True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & x & "G4", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & x & "G4", True)(0).BackColor = Color.DodgerBlue) Then

                        Me.Controls.Find("rtbCard" & x & "I2", True)(0).BackColor = Color.DodgerBlue
                        Me.Controls.Find("rtbCard" & x & "I3", True)(0).BackColor = Color.DodgerBlue
                        Me.Controls.Find("rtbCard" & x & "I4", True)(0).BackColor = Color.DodgerBlue
                        Me.Controls.Find("rtbCard" & x & "N2", True)(0).BackColor = Color.DodgerBlue
                        Me.Controls.Find("rtbCard" & x & "N4", True)(0).BackColor = Color.DodgerBlue
                        Me.Controls.Find("rtbCard" & x & "G2", True)(0).BackColor = Color.DodgerBlue
                        Me.Controls.Find("rtbCard" & x & "G4", True)(0).BackColor = Color.DodgerBlue
                        flagBingo = True
                    End If
                End If

                ' Columns N–O, rows 2–4, with G3 and O3 open. The left column of the C is N2 to N4
                ' and passes through N3, so the ForeColor change below applies.
                If Not (Me.Controls.Find("rtbCard" & x & "N2", True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & x & "N3", True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & x & "N4", True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & x & "G2", True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & x & "G4", True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & x & "O2", True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & x & "O4", True)(0).BackColor = Color.DodgerBlue) Then
                    If (Me.Controls.Find("rtbCard" & x & "N2", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & x & "N2", True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & x & "N3", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & x & "N3", True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & x & "N4", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & x & "N4", True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & x & "G2", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & x & "G2", True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & x & "G4", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & x & "G4", True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & x & "O2", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & x & "O2", True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & x & "O4", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & x & "O4", True)(0).BackColor = Color.DodgerBlue) Then

                        Me.Controls.Find("rtbCard" & x & "N2", True)(0).BackColor = Color.DodgerBlue
                        Me.Controls.Find("rtbCard" & x & "N3", True)(0).BackColor = Color.DodgerBlue
                        Me.Controls.Find("rtbCard" & x & "N4", True)(0).BackColor = Color.DodgerBlue
                        Me.Controls.Find("rtbCard" & x & "G2", True)(0).BackColor = Color.DodgerBlue
                        Me.Controls.Find("rtbCard" & x & "G4", True)(0).BackColor = Color.DodgerBlue
                        Me.Controls.Find("rtbCard" & x & "O2", True)(0).BackColor = Color.DodgerBlue
                        Me.Controls.Find("rtbCard" & x & "O4", True)(0).BackColor = Color.DodgerBlue
                        ' Because N3 belongs to seven of the nine positions, its ForeColor may be
                        ' set several times in one pass; repeating the assignment has no further
                        ' effect.
                        Me.Controls.Find("rtbCard" & x & "N3", True)(0).ForeColor = Color.DodgerBlue
                        flagBingo = True
                    End If
                End If

                ' Third row band, rows 3–5, columns B–N, with I4 and N4 open. Rows stop at 5, so
                ' the nine blocks are exactly the three column offsets times the three row offsets
                ' that fit a three-by-three shape inside a 5x5 grid.
                If Not (Me.Controls.Find("rtbCard" & x & "B3", True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & x & "B4", True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & x & "B5", True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & x & "I3", True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & x & "I5", True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & x & "N3", True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & x & "N5", True)(0).BackColor = Color.DodgerBlue) Then
                    If (Me.Controls.Find("rtbCard" & x & "B3", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & x & "B3", True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & x & "B4", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & x & "B4", True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & x & "B5", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & x & "B5", True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & x & "I3", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & x & "I3", True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & x & "I5", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & x & "I5", True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & x & "N3", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & x & "N3", True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & x & "N5", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & x & "N5", True)(0).BackColor = Color.DodgerBlue) Then

                        Me.Controls.Find("rtbCard" & x & "B3", True)(0).BackColor = Color.DodgerBlue
                        Me.Controls.Find("rtbCard" & x & "B4", True)(0).BackColor = Color.DodgerBlue
                        Me.Controls.Find("rtbCard" & x & "B5", True)(0).BackColor = Color.DodgerBlue
                        Me.Controls.Find("rtbCard" & x & "I3", True)(0).BackColor = Color.DodgerBlue
                        Me.Controls.Find("rtbCard" & x & "I5", True)(0).BackColor = Color.DodgerBlue
                        Me.Controls.Find("rtbCard" & x & "N3", True)(0).BackColor = Color.DodgerBlue
                        Me.Controls.Find("rtbCard" & x & "N5", True)(0).BackColor = Color.DodgerBlue
                        Me.Controls.Find("rtbCard" & x & "N3", True)(0).ForeColor = Color.DodgerBlue
                        flagBingo = True
                    End If
                End If

                ' Columns I–G, rows 3–5, with N4 and G4 open. For card 3 this test reads
                ' rtbCard3I3, rtbCard3I4, rtbCard3I5, rtbCard3N3, rtbCard3N5, rtbCard3G3 and
                ' rtbCard3G5.
                If Not (Me.Controls.Find("rtbCard" & x & "I3", True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & x & "I4", True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & x & "I5", True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & x & "N3", True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & x & "N5", True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & x & "G3", True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & x & "G5", True)(0).BackColor = Color.DodgerBlue) Then
                    ' As in every block, all seven cells must be Red or DodgerBlue. Because the
                    ' guard above has already excluded the all-blue case, at least one of them is
                    ' Red when this passes.
                    If (Me.Controls.Find("rtbCard" & x & "I3", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & x & "I3", True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & x & "I4", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & x & "I4", True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & x & "I5", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & x & "I5", True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & x & "N3", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & x & "N3", True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & x & "N5", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & x & "N5", True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & x & "G3", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & x & "G3", True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & x & "G5", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & x & "G5", True)(0).BackColor = Color.DodgerBlue) Then

                        Me.Controls.Find("rtbCard" & x & "I3", True)(0).BackColor = Color.DodgerBlue
                        Me.Controls.Find("rtbCard" & x & "I4", True)(0).BackColor = Color.DodgerBlue
                        Me.Controls.Find("rtbCard" & x & "I5", True)(0).BackColor = Color.DodgerBlue
                        Me.Controls.Find("rtbCard" & x & "N3", True)(0).BackColor = Color.DodgerBlue
                        Me.Controls.Find("rtbCard" & x & "N5", True)(0).BackColor = Color.DodgerBlue
                        Me.Controls.Find("rtbCard" & x & "G3", True)(0).BackColor = Color.DodgerBlue
                        Me.Controls.Find("rtbCard" & x & "G5", True)(0).BackColor = Color.DodgerBlue
                        Me.Controls.Find("rtbCard" & x & "N3", True)(0).ForeColor = Color.DodgerBlue
                        flagBingo = True
                    End If
                End If

                ' Last position: columns N–O, rows 3–5, with G4 and O4 open, reaching the
                ' bottom-right cell O5. A new shape would need another guard, test and recolour
                ' block of the same form inside the registered-card check.
                If Not (Me.Controls.Find("rtbCard" & x & "N3", True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & x & "N4", True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & x & "N5", True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & x & "G3", True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & x & "G5", True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & x & "O3", True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & x & "O5", True)(0).BackColor = Color.DodgerBlue) Then
                    If (Me.Controls.Find("rtbCard" & x & "N3", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & x & "N3", True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & x & "N4", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & x & "N4", True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & x & "N5", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & x & "N5", True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & x & "G3", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & x & "G3", True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & x & "G5", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & x & "G5", True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & x & "O3", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & x & "O3", True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & x & "O5", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & x & "O5", True)(0).BackColor = Color.DodgerBlue) Then

                        Me.Controls.Find("rtbCard" & x & "N3", True)(0).BackColor = Color.DodgerBlue
                        Me.Controls.Find("rtbCard" & x & "N4", True)(0).BackColor = Color.DodgerBlue
                        Me.Controls.Find("rtbCard" & x & "N5", True)(0).BackColor = Color.DodgerBlue
                        Me.Controls.Find("rtbCard" & x & "G3", True)(0).BackColor = Color.DodgerBlue
                        Me.Controls.Find("rtbCard" & x & "G5", True)(0).BackColor = Color.DodgerBlue
                        Me.Controls.Find("rtbCard" & x & "O3", True)(0).BackColor = Color.DodgerBlue
                        Me.Controls.Find("rtbCard" & x & "O5", True)(0).BackColor = Color.DodgerBlue
                        ' N3 is the top of this shape's left column, so its text colour is matched
                        ' to the blue background here too.
                        Me.Controls.Find("rtbCard" & x & "N3", True)(0).ForeColor = Color.DodgerBlue
                        ' This is the final place the flag can be set for this card. Control then
                        ' moves to the next card number, and after card 10 the method ends without
                        ' returning a count of how many shapes were found.
                        flagBingo = True
                    End If
                End If
            End If

        Next
    End Sub
End Class
