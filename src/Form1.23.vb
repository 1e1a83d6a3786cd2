' Scans up to ten cards laid out as RichTextBox cells named by card number, column letter (B, I,
' N, G, O) and row 1 to 5, and reads each cell's BackColor as its state. For every card whose
' label reads "Card Registered", it counts columns whose five cells are all Red or DodgerBlue with
' at least one Red, and collects those cells. A card with exactly two such columns has its
' collected cells repainted DodgerBlue and sets flagBingo. Columns that are already entirely
' DodgerBlue are skipped, so columns repainted by an earlier call are not counted again.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    '-------------------------------------------------------------------------------
    Private Sub TwoVerticalLines()
        ' Card index, from 1 to 10; it forms the "lblRegisterCard" and "rtbCard" control names.
        Dim i As Integer = 1
        ' Number of newly completed columns found on the current card; it is reset for each
        ' registered card.
        Dim TwoVNo As Integer
        Dim Start1 As Integer
        Dim Start2 As Integer
        Dim Start3 As Integer
        Dim Start4 As Integer
        Dim Start5 As Integer
        ' Holds the cells of the qualifying columns on the current card, five per column, so that
        ' it holds ten cells when TwoVNo is 2.
        Dim VctrlArray As ArrayList
        Do
            ' Controls.Find searches child containers too. Indexing (0) assumes the named control
            ' exists, since an empty result array makes the index throw. Cards whose label has any
            ' other text are skipped whole.
            If Me.Controls.Find("lblRegisterCard" & i, True)(0).Text = "Card Registered" Then
                TwoVNo = 0
                ' A new list per card keeps cells from an earlier card out of this card's repaint.
                VctrlArray = New ArrayList
                ' The empty Then branch makes an all-DodgerBlue column count as nothing. The
                ' ElseIf then accepts a column only when every cell is Red or DodgerBlue, so at
                ' least one cell is Red. Example: B1..B5 = Red, Blue, Red, Red, Red passes, while
                ' any cell of another color fails.
                If (Me.Controls.Find("rtbCard" & i & "B1", True)(0).BackColor = Color.DodgerBlue And _
               Me.Controls.Find("rtbCard" & i & "B2", True)(0).BackColor = Color.DodgerBlue And _
               Me.Controls.Find("rtbCard" & i & "B3", True)(0).BackColor = Color.DodgerBlue And _
               Me.Controls.Find("rtbCard" & i & "B4", True)(0).BackColor = Color.DodgerBlue And _
               Me.Controls.Find("rtbCard" & i & "B5", True)(0).BackColor = Color.DodgerBlue) Then
                ElseIf ((Me.Controls.Find("rtbCard" & i & "B1", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & i & "B1", True)(0).BackColor = Color.DodgerBlue) And _
               (Me.Controls.Find("rtbCard" & i & "B2", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & i & "B2", True)(0).BackColor = Color.DodgerBlue) And _
               (Me.Controls.Find("rtbCard" & i & "B3", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & i & "B3", True)(0).BackColor = Color.DodgerBlue) And _
               (Me.Controls.Find("rtbCard" & i & "B4", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & i & "B4", True)(0).BackColor = Color.DodgerBlue) And _
               (Me.Controls.Find("rtbCard" & i & "B5", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & i & "B5", True)(0).BackColor = Color.DodgerBlue)) Then
                    ' A qualifying column adds one to the count and all five of its cells to the
                    ' list, in row order.
                    TwoVNo = TwoVNo + 1
                    Start1 = 1
                    Do
                        VctrlArray.Add(Me.Controls.Find("rtbCard" & i & "B" & Start1, True)(0))
                        Start1 = Start1 + 1
                    Loop Until Start1 > 5
                End If
                If (Me.Controls.Find("rtbCard" & i & "I1", True)(0).BackColor = Color.DodgerBlue And _
               Me.Controls.Find("rtbCard" & i & "I2", True)(0).BackColor = Color.DodgerBlue And _
               Me.Controls.Find("rtbCard" & i & "I3", True)(0).BackColor = Color.DodgerBlue And _
               Me.Controls.Find("rtbCard" & i & "I4", True)(0).BackColor = Color.DodgerBlue And _
               Me.Controls.Find("rtbCard" & i & "I5", True)(0).BackColor = Color.DodgerBlue) Then
                ElseIf ((Me.Controls.Find("rtbCard" & i & "I1", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & i & "I1", True)(0).BackColor = Color.DodgerBlue) And _
               (Me.Controls.Find("rtbCard" & i & "I2", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & i & "I2", True)(0).BackColor = Color.DodgerBlue) And _
               (Me.Controls.Find("rtbCard" & i & "I3", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & i & "I3", True)(0).BackColor = Color.DodgerBlue) And _
               (Me.Controls.Find("rtbCard" & i & "I4", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & i & "I4", True)(0).BackColor = Color.DodgerBlue) And _
               (Me.Controls.Find("rtbCard" & i & "I5", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & i & "I5", True)(0).BackColor = Color.DodgerBlue)) Then
                    TwoVNo = TwoVNo + 1
                    Start2 = 1
                    Do
                        VctrlArray.Add(Me.Controls.Find("rtbCard" & i & "I" & Start2, True)(0))
                        Start2 = Start2 + 1
                    Loop Until Start2 > 5
                End If
                ' The N column follows the same rule, and its cells include N3, which is handled
                ' specially when repainting.
                If (Me.Controls.Find("rtbCard" & i & "N1", True)(0).BackColor = Color.DodgerBlue And _
               Me.Controls.Find("rtbCard" & i & "N2", True)(0).BackColor = Color.DodgerBlue And _
               Me.Controls.Find("rtbCard" & i & "N3", True)(0).BackColor = Color.DodgerBlue And _
               Me.Controls.Find("rtbCard" & i & "N4", True)(0).BackColor = Color.DodgerBlue And _
               Me.Controls.Find("rtbCard" & i & "N5", True)(0).BackColor = Color.DodgerBlue) Then
                ElseIf ((Me.Controls.Find("rtbCard" & i & "N1", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & i & "N1", True)(0).BackColor = Color.DodgerBlue) And _
               (Me.Controls.Find("rtbCard" & i & "N2", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & i & "N2", True)(0).BackColor = Color.DodgerBlue) And _
               (Me.Controls.Find("rtbCard" & i & "N3", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & i & "N3", True)(0).BackColor = Color.DodgerBlue) And _
               (Me.Controls.Find("rtbCard" & i & "N4", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & i & "N4", True)(0).BackColor = Color.DodgerBlue) And _
               (Me.Controls.Find("rtbCard" & i & "N5", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & i & "N5", True)(0).BackColor = Color.DodgerBlue)) Then
                    TwoVNo = TwoVNo + 1
                    Start3 = 1
                    Do
                        VctrlArray.Add(Me.Controls.Find("rtbCard" & i & "N" & Start3, True)(0))
                        Start3 = Start3 + 1
                    Loop Until Start3 > 5
                End If
                ' The G column uses the same test and collection as the other columns.
                If (Me.Controls.Find("rtbCard" & i & "G1", True)(0).BackColor = Color.DodgerBlue And _
               Me.Controls.Find("rtbCard" & i & "G2", True)(0).BackColor = Color.DodgerBlue And _
               Me.Controls.Find("rtbCard" & i & "G3", True)(0).BackColor = Color.DodgerBlue And _
               Me.Controls.Find("rtbCard" & i & "G4", True)(0).BackColor = Color.DodgerBlue And _
               Me.Controls.Find("rtbCard" & i & "G5", True)(0).BackColor = Color.DodgerBlue) Then
                ElseIf ((Me.Controls.Find("rtbCard" & i & "G1", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & i & "G1", True)(0).BackColor = Color.DodgerBlue) And _
               (Me.Controls.Find("rtbCard" & i & "G2", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & i & "G2", True)(0).BackColor = Color.DodgerBlue) And _
               (Me.Controls.Find("rtbCard" & i & "G3", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & i & "G3", True)(0).BackColor = Color.DodgerBlue) And _
               (Me.Controls.Find("rtbCard" & i & "G4", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & i & "G4", True)(0).BackColor = Color.DodgerBlue) And _
               (Me.Controls.Find("rtbCard" & i & "G5", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & i & "G5", True)(0).BackColor = Color.DodgerBlue)) Then
                    TwoVNo = TwoVNo + 1
                    Start4 = 1
                    Do
                        VctrlArray.Add(Me.Controls.Find("rtbCard" & i & "G" & Start4, True)(0))
                        Start4 = Start4 + 1
                    Loop Until Start4 > 5
                End If

                ' The O column is the last of the five, so TwoVNo is final once this block ends.
                If (Me.Controls.Find("rtbCard" & i & "O1", True)(0).BackColor = Color.DodgerBlue And _
               Me.Controls.Find("rtbCard" & i & "O2", True)(0).BackColor = Color.DodgerBlue And _
               Me.Controls.Find("rtbCard" & i & "O3", True)(0).BackColor = Color.DodgerBlue And _
               Me.Controls.Find("rtbCard" & i & "O4", True)(0).BackColor = Color.DodgerBlue And _
               Me.Controls.Find("rtbCard" & i & "O5", True)(0).BackColor = Color.DodgerBlue) Then
                ElseIf ((Me.Controls.Find("rtbCard" & i & "O1", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & i & "O1", True)(0).BackColor = Color.DodgerBlue) And _
               (Me.Controls.Find("rtbCard" & i & "O2", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & i & "O2", True)(0).BackColor = Color.DodgerBlue) And _
               (Me.Controls.Find("rtbCard" & i & "O3", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & i & "O3", True)(0).BackColor = Color.DodgerBlue) And _
               (Me.Controls.Find("rtbCard" & i & "O4", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & i & "O4", True)(0).BackColor = Color.DodgerBlue) And _
               (Me.Controls.Find("rtbCard" & i & "O5", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & i & "O5", True)(0).BackColor = Color.DodgerBlue)) Then
                    TwoVNo = TwoVNo + 1
                    Start5 = 1
                    Do
                        VctrlArray.Add(Me.Controls.Find("rtbCard" & i & "O" & Start5, True)(0))
                        Start5 = Start5 + 1
                    Loop Until Start5 > 5
                End If

                If (TwoVNo = 2) Then
                    ' Each entry came from Controls.Find, so the loop variable's cast requires
                    ' every collected control to be a RichTextBox.
                    For Each objFound As RichTextBox In VctrlArray

                        ' Repainting marks these columns as all DodgerBlue, which the empty Then
                        ' branches above then treat as already handled on later calls.
                        objFound.BackColor = Color.DodgerBlue

                        ' The name check matches any cell whose name contains "N3", the centre
                        ' cell of the card. Its text colour is set equal to its background, so its
                        ' text no longer stands out.
                        If objFound.Name.Contains("N3") Then
                            objFound.ForeColor = Color.DodgerBlue
                        End If
                    Next

                    ' This flag is set and never cleared here. Several cards may set it in one
                    ' pass, and a later card with no match leaves it True.
                    flagBingo = True
                End If
            End If
            ' The loop stops after card 10, so cards numbered above 10 are never examined.
            i = i + 1
        Loop Until i > 10
    End Sub

End Class
