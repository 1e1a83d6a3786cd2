' Scans up to ten bingo-style cards built from RichTextBox cells and finds completed "mini plus"
' shapes: five-cell crosses centred on each of the nine inner cells (columns I, N and G, rows 2, 3
' and 4). Each cell is found by a name built from the card number, a column letter and a row
' number. Its BackColor carries the state: a cell counts toward a cross when it is Red or
' DodgerBlue. When a cross has all five cells counted but is not yet all DodgerBlue, the whole
' cross is repainted DodgerBlue and the shared flagBingo field is set. Nothing here clears
' flagBingo, so a True value after the call may come from an earlier pass unless it was cleared
' beforehand.
Partial Public Class Form1
    ''' <summary>
    ''' The nine crosses are checked in a fixed order: the centres in row 2 first, then row 3, then
    ''' row 4, each row left to right. Because crosses overlap, repainting one turns its shared
    ''' cells DodgerBlue, and those cells still pass the Red-or-DodgerBlue test for later crosses,
    ''' so several crosses can complete in one call.
    ''' </summary>
    Private Sub MiniPlus()
        ' Card numbers 1 to 10 are appended to control names, so card 3's centre cell is looked up
        ' as rtbCard3N3.
        For a = 1 To 10
            ' Controls.Find with True also searches nested containers, and indexing (0) throws
            ' IndexOutOfRangeException when no control has that name, so every label and cell name
            ' used here must exist on the form. A card is skipped entirely unless its label text
            ' is exactly Card Registered.
            If Me.Controls.Find("lblRegisterCard" & a, True)(0).Text = "Card Registered" Then
                ' First cross, centred on I2: B2 and N2 either side, I1 and I3 above and below.
                ' DirectCast throws InvalidCastException if the found control is not a
                ' RichTextBox.
                Dim b2 As RichTextBox = DirectCast(Me.Controls.Find("rtbCard" & a & "B2", True)(0), RichTextBox)
                Dim i1 As RichTextBox = DirectCast(Me.Controls.Find("rtbCard" & a & "I1", True)(0), RichTextBox)
                Dim i2 As RichTextBox = DirectCast(Me.Controls.Find("rtbCard" & a & "I2", True)(0), RichTextBox)
                Dim i3 As RichTextBox = DirectCast(Me.Controls.Find("rtbCard" & a & "I3", True)(0), RichTextBox)
                Dim n2 As RichTextBox = DirectCast(Me.Controls.Find("rtbCard" & a & "N2", True)(0), RichTextBox)
                ' The empty first branch leaves a cross that is already fully DodgerBlue alone, so
                ' it does not raise flagBingo again. Only a cross with at least one Red cell and
                ' no cell of any other colour reaches the repaint branch. Color equality compares
                ' more than the ARGB value, so a cell painted with an equivalent Color.FromArgb
                ' value does not match Color.DodgerBlue here.
                If b2.BackColor = Color.DodgerBlue And i1.BackColor = Color.DodgerBlue And i2.BackColor = Color.DodgerBlue And i3.BackColor = Color.DodgerBlue And n2.BackColor = Color.DodgerBlue Then
                ElseIf (b2.BackColor = Color.Red Or b2.BackColor = Color.DodgerBlue) And (i1.BackColor = Color.Red Or i1.BackColor = Color.DodgerBlue) And (i2.BackColor = Color.Red Or i2.BackColor = Color.DodgerBlue) And (i3.BackColor = Color.Red Or i3.BackColor = Color.DodgerBlue) And (n2.BackColor = Color.Red Or n2.BackColor = Color.DodgerBlue) Then
                    ' All five cells are repainted, not just the Red ones, so that on the next
                    ' call this cross takes the empty branch.
                    b2.BackColor = Color.DodgerBlue
                    i1.BackColor = Color.DodgerBlue
                    i2.BackColor = Color.DodgerBlue
                    i3.BackColor = Color.DodgerBlue
                    n2.BackColor = Color.DodgerBlue
                    ' The flag is a plain Boolean, so completing two crosses in one call looks the
                    ' same as completing one.
                    flagBingo = True
                End If
                ' Second cross, centred on N2 (I2, N1, N2, N3, G2). i22 is the same control as i2
                ' above, so if the first cross was just repainted, its I2 is already DodgerBlue
                ' when read here.
                Dim i22 As RichTextBox = DirectCast(Me.Controls.Find("rtbCard" & a & "I2", True)(0), RichTextBox)
                Dim n1 As RichTextBox = DirectCast(Me.Controls.Find("rtbCard" & a & "N1", True)(0), RichTextBox)
                Dim n22 As RichTextBox = DirectCast(Me.Controls.Find("rtbCard" & a & "N2", True)(0), RichTextBox)
                Dim n3 As RichTextBox = DirectCast(Me.Controls.Find("rtbCard" & a & "N3", True)(0), RichTextBox)
                Dim g2 As RichTextBox = DirectCast(Me.Controls.Find("rtbCard" & a & "G2", True)(0), RichTextBox)
                If i22.BackColor = Color.DodgerBlue And n1.BackColor = Color.DodgerBlue And n22.BackColor = Color.DodgerBlue And n3.BackColor = Color.DodgerBlue And g2.BackColor = Color.DodgerBlue Then
                ElseIf (i22.BackColor = Color.Red Or i22.BackColor = Color.DodgerBlue) And (n1.BackColor = Color.Red Or n1.BackColor = Color.DodgerBlue) And (n22.BackColor = Color.Red Or n22.BackColor = Color.DodgerBlue) And (n3.BackColor = Color.Red Or n3.BackColor = Color.DodgerBlue) And (g2.BackColor = Color.Red Or g2.BackColor = Color.DodgerBlue) Then
                    i22.BackColor = Color.DodgerBlue
                    n1.BackColor = Color.DodgerBlue
                    n22.BackColor = Color.DodgerBlue
                    n3.BackColor = Color.DodgerBlue
                    ' N3 also gets its ForeColor set to DodgerBlue, making its text colour the
                    ' same as its background. Every cross that includes N3 does this, and the
                    ' other crosses leave ForeColor unchanged.
                    n3.ForeColor = Color.DodgerBlue
                    g2.BackColor = Color.DodgerBlue
                    flagBingo = True
                End If
                ' Third cross, centred on G2 (N2, G1, G2, G3, O2). It does not include N3, so no
                ' ForeColor is changed.
                Dim n23 As RichTextBox = DirectCast(Me.Controls.Find("rtbCard" & a & "N2", True)(0), RichTextBox)
                Dim g1 As RichTextBox = DirectCast(Me.Controls.Find("rtbCard" & a & "G1", True)(0), RichTextBox)
                Dim g22 As RichTextBox = DirectCast(Me.Controls.Find("rtbCard" & a & "G2", True)(0), RichTextBox)
                Dim g3 As RichTextBox = DirectCast(Me.Controls.Find("rtbCard" & a & "G3", True)(0), RichTextBox)
                Dim o2 As RichTextBox = DirectCast(Me.Controls.Find("rtbCard" & a & "O2", True)(0), RichTextBox)
                ' As with every cross, if overlapping crosses have already turned all five cells
                ' DodgerBlue, this cross takes the empty branch and is not counted as a new
                ' completion.
                If n23.BackColor = Color.DodgerBlue And g1.BackColor = Color.DodgerBlue And g22.BackColor = Color.DodgerBlue And g3.BackColor = Color.DodgerBlue And o2.BackColor = Color.DodgerBlue Then
                ElseIf (n23.BackColor = Color.Red Or n23.BackColor = Color.DodgerBlue) And (g1.BackColor = Color.Red Or g1.BackColor = Color.DodgerBlue) And (g22.BackColor = Color.Red Or g22.BackColor = Color.DodgerBlue) And (g3.BackColor = Color.Red Or g3.BackColor = Color.DodgerBlue) And (o2.BackColor = Color.Red Or o2.BackColor = Color.DodgerBlue) Then
                    n23.BackColor = Color.DodgerBlue
                    g1.BackColor = Color.DodgerBlue
                    g22.BackColor = Color.DodgerBlue
                    g3.BackColor = Color.DodgerBlue
                    o2.BackColor = Color.DodgerBlue
                    flagBingo = True
                End If
                ' Fourth cross, centred on I3 (B3, I2, I3, I4, N3). Despite its name, n24 holds
                ' N3.
                Dim b3 As RichTextBox = DirectCast(Me.Controls.Find("rtbCard" & a & "B3", True)(0), RichTextBox)
                Dim i23 As RichTextBox = DirectCast(Me.Controls.Find("rtbCard" & a & "I2", True)(0), RichTextBox)
                Dim i32 As RichTextBox = DirectCast(Me.Controls.Find("rtbCard" & a & "I3", True)(0), RichTextBox)
                Dim i4 As RichTextBox = DirectCast(Me.Controls.Find("rtbCard" & a & "I4", True)(0), RichTextBox)
                Dim n24 As RichTextBox = DirectCast(Me.Controls.Find("rtbCard" & a & "N3", True)(0), RichTextBox)
                If b3.BackColor = Color.DodgerBlue And i23.BackColor = Color.DodgerBlue And i32.BackColor = Color.DodgerBlue And i4.BackColor = Color.DodgerBlue And n24.BackColor = Color.DodgerBlue Then
                ElseIf (b3.BackColor = Color.Red Or b3.BackColor = Color.DodgerBlue) And (i23.BackColor = Color.Red Or i23.BackColor = Color.DodgerBlue) And (i32.BackColor = Color.Red Or i32.BackColor = Color.DodgerBlue) And (i4.BackColor = Color.Red Or i4.BackColor = Color.DodgerBlue) And (n24.BackColor = Color.Red Or n24.BackColor = Color.DodgerBlue) Then
                    b3.BackColor = Color.DodgerBlue
                    i23.BackColor = Color.DodgerBlue
                    i32.BackColor = Color.DodgerBlue
                    i4.BackColor = Color.DodgerBlue
                    n24.BackColor = Color.DodgerBlue
                    ' Same ForeColor change for N3 as in the N2-centred cross.
                    n24.ForeColor = Color.DodgerBlue
                    flagBingo = True
                End If
                ' Fifth cross, centred on N3, the middle of the card: I3 and G3 either side, N2
                ' and N4 above and below.
                Dim i3a As RichTextBox = DirectCast(Me.Controls.Find("rtbCard" & a & "I3", True)(0), RichTextBox)
                Dim n2a As RichTextBox = DirectCast(Me.Controls.Find("rtbCard" & a & "N2", True)(0), RichTextBox)
                Dim n3a As RichTextBox = DirectCast(Me.Controls.Find("rtbCard" & a & "N3", True)(0), RichTextBox)
                Dim n4 As RichTextBox = DirectCast(Me.Controls.Find("rtbCard" & a & "N4", True)(0), RichTextBox)
                Dim g3a As RichTextBox = DirectCast(Me.Controls.Find("rtbCard" & a & "G3", True)(0), RichTextBox)
                If i3a.BackColor = Color.DodgerBlue And n2a.BackColor = Color.DodgerBlue And n3a.BackColor = Color.DodgerBlue And n4.BackColor = Color.DodgerBlue And g3a.BackColor = Color.DodgerBlue Then
                ElseIf (i3a.BackColor = Color.Red Or i3a.BackColor = Color.DodgerBlue) And (n2a.BackColor = Color.Red Or n2a.BackColor = Color.DodgerBlue) And (n3a.BackColor = Color.Red Or n3a.BackColor = Color.DodgerBlue) And (n4.BackColor = Color.Red Or n4.BackColor = Color.DodgerBlue) And (g3a.BackColor = Color.Red Or g3a.BackColor = Color.DodgerBlue) Then
                    i3a.BackColor = Color.DodgerBlue
                    n2a.BackColor = Color.DodgerBlue
                    n3a.BackColor = Color.DodgerBlue
                    ' N3 is the centre here, so its ForeColor is changed along with its
                    ' background.
                    n3a.ForeColor = Color.DodgerBlue
                    n4.BackColor = Color.DodgerBlue
                    g3a.BackColor = Color.DodgerBlue
                    flagBingo = True
                End If
                ' Sixth cross, centred on G3 (N3, G2, G3, G4, O3). n24a holds N3, which is why its
                ' ForeColor is also set below.
                Dim n24a As RichTextBox = DirectCast(Me.Controls.Find("rtbCard" & a & "N3", True)(0), RichTextBox)
                Dim g24 As RichTextBox = DirectCast(Me.Controls.Find("rtbCard" & a & "G2", True)(0), RichTextBox)
                Dim g32 As RichTextBox = DirectCast(Me.Controls.Find("rtbCard" & a & "G3", True)(0), RichTextBox)
                Dim g4 As RichTextBox = DirectCast(Me.Controls.Find("rtbCard" & a & "G4", True)(0), RichTextBox)
                Dim o3 As RichTextBox = DirectCast(Me.Controls.Find("rtbCard" & a & "O3", True)(0), RichTextBox)
                If n24a.BackColor = Color.DodgerBlue And g24.BackColor = Color.DodgerBlue And g32.BackColor = Color.DodgerBlue And g4.BackColor = Color.DodgerBlue And o3.BackColor = Color.DodgerBlue Then
                ElseIf (n24a.BackColor = Color.Red Or n24a.BackColor = Color.DodgerBlue) And (g24.BackColor = Color.Red Or g24.BackColor = Color.DodgerBlue) And (g32.BackColor = Color.Red Or g32.BackColor = Color.DodgerBlue) And (g4.BackColor = Color.Red Or g4.BackColor = Color.DodgerBlue) And (o3.BackColor = Color.Red Or o3.BackColor = Color.DodgerBlue) Then
                    n24a.BackColor = Color.DodgerBlue
                    n24a.ForeColor = Color.DodgerBlue
                    g24.BackColor = Color.DodgerBlue
                    g32.BackColor = Color.DodgerBlue
                    g4.BackColor = Color.DodgerBlue
                    o3.BackColor = Color.DodgerBlue
                    flagBingo = True
                End If
                ' Seventh cross, centred on I4 (B4, I3, I4, I5, N4), the first centre in row 4. It
                ' reaches row 5 through I5.
                Dim b4 As RichTextBox = DirectCast(Me.Controls.Find("rtbCard" & a & "B4", True)(0), RichTextBox)
                Dim i3b As RichTextBox = DirectCast(Me.Controls.Find("rtbCard" & a & "I3", True)(0), RichTextBox)
                Dim i4b As RichTextBox = DirectCast(Me.Controls.Find("rtbCard" & a & "I4", True)(0), RichTextBox)
                Dim i5 As RichTextBox = DirectCast(Me.Controls.Find("rtbCard" & a & "I5", True)(0), RichTextBox)
                Dim n4b As RichTextBox = DirectCast(Me.Controls.Find("rtbCard" & a & "N4", True)(0), RichTextBox)
                If b4.BackColor = Color.DodgerBlue And i3b.BackColor = Color.DodgerBlue And i4b.BackColor = Color.DodgerBlue And i5.BackColor = Color.DodgerBlue And n4b.BackColor = Color.DodgerBlue Then
                ElseIf (b4.BackColor = Color.Red Or b4.BackColor = Color.DodgerBlue) And (i3b.BackColor = Color.Red Or i3b.BackColor = Color.DodgerBlue) And (i4b.BackColor = Color.Red Or i4b.BackColor = Color.DodgerBlue) And (i5.BackColor = Color.Red Or i5.BackColor = Color.DodgerBlue) And (n4b.BackColor = Color.Red Or n4b.BackColor = Color.DodgerBlue) Then
                    b4.BackColor = Color.DodgerBlue
                    i3b.BackColor = Color.DodgerBlue
                    i4b.BackColor = Color.DodgerBlue
                    i5.BackColor = Color.DodgerBlue
                    n4b.BackColor = Color.DodgerBlue
                    flagBingo = True
                End If
                ' Eighth cross, centred on N4 (I4, N3, N4, N5, G4). It includes N3 from above, so
                ' N3's ForeColor is changed too.
                Dim i4c As RichTextBox = DirectCast(Me.Controls.Find("rtbCard" & a & "I4", True)(0), RichTextBox)
                Dim n3b As RichTextBox = DirectCast(Me.Controls.Find("rtbCard" & a & "N3", True)(0), RichTextBox)
                Dim n4c As RichTextBox = DirectCast(Me.Controls.Find("rtbCard" & a & "N4", True)(0), RichTextBox)
                Dim n5 As RichTextBox = DirectCast(Me.Controls.Find("rtbCard" & a & "N5", True)(0), RichTextBox)
                Dim g4b As RichTextBox = DirectCast(Me.Controls.Find("rtbCard" & a & "G4", True)(0), RichTextBox)
                If i4c.BackColor = Color.DodgerBlue And n3b.BackColor = Color.DodgerBlue And n4c.BackColor = Color.DodgerBlue And n5.BackColor = Color.DodgerBlue And g4b.BackColor = Color.DodgerBlue Then
                ElseIf (i4c.BackColor = Color.Red Or i4c.BackColor = Color.DodgerBlue) And (n3b.BackColor = Color.Red Or n3b.BackColor = Color.DodgerBlue) And (n4c.BackColor = Color.Red Or n4c.BackColor = Color.DodgerBlue) And (n5.BackColor = Color.Red Or n5.BackColor = Color.DodgerBlue) And (g4b.BackColor = Color.Red Or g4b.BackColor = Color.DodgerBlue) Then
                    i4c.BackColor = Color.DodgerBlue
                    n3b.BackColor = Color.DodgerBlue
                    n3b.ForeColor = Color.DodgerBlue
                    n4c.BackColor = Color.DodgerBlue
                    n5.BackColor = Color.DodgerBlue
                    g4b.BackColor = Color.DodgerBlue
                    flagBingo = True
                End If
                ' Ninth and last cross, centred on G4 (N4, G3, G4, G5, O4), which reaches the O
                ' column and row 5 at the card's lower right.
                Dim n4d As RichTextBox = DirectCast(Me.Controls.Find("rtbCard" & a & "N4", True)(0), RichTextBox)
                Dim g3b As RichTextBox = DirectCast(Me.Controls.Find("rtbCard" & a & "G3", True)(0), RichTextBox)
                Dim g4d As RichTextBox = DirectCast(Me.Controls.Find("rtbCard" & a & "G4", True)(0), RichTextBox)
                Dim g5 As RichTextBox = DirectCast(Me.Controls.Find("rtbCard" & a & "G5", True)(0), RichTextBox)
                Dim o4 As RichTextBox = DirectCast(Me.Controls.Find("rtbCard" & a & "O4", True)(0), RichTextBox)
                ' Example: if G3 and O4 are Red and N4, G4 and G5 are already DodgerBlue, the
                ' first test fails and the second passes, so all five cells become DodgerBlue and
                ' flagBingo is set. If any one of them had a third colour, neither branch would
                ' run.
                If n4d.BackColor = Color.DodgerBlue And g3b.BackColor = Color.DodgerBlue And g4d.BackColor = Color.DodgerBlue And g5.BackColor = Color.DodgerBlue And o4.BackColor = Color.DodgerBlue Then
                ElseIf (n4d.BackColor = Color.Red Or n4d.BackColor = Color.DodgerBlue) And (g3b.BackColor = Color.Red Or g3b.BackColor = Color.DodgerBlue) And (g4d.BackColor = Color.Red Or g4d.BackColor = Color.DodgerBlue) And (g5.BackColor = Color.Red Or g5.BackColor = Color.DodgerBlue) And (o4.BackColor = Color.Red Or o4.BackColor = Color.DodgerBlue) Then
                    n4d.BackColor = Color.DodgerBlue
                    g3b.BackColor = Color.DodgerBlue
                    g4d.BackColor = Color.DodgerBlue
                    g5.BackColor = Color.DodgerBlue
                    o4.BackColor = Color.DodgerBlue
                    ' After this cross the loop moves on to the next card. flagBingo stays True
                    ' across cards, so it shows whether any registered card completed a cross, not
                    ' which card did.
                    flagBingo = True
                End If
            End If
        Next
    End Sub
End Class
