' Scans ten cards on the form and repaints any card where exactly three of its five columns (B, I,
' N, G, O) are freshly filled. Only cards whose registration label reads "Card Registered" are
' checked. A column counts when each of its five cells has a red or blue back colour but the cells
' are not already all blue, and its cells are collected as it counts. A card with exactly three
' counting columns has those cells repainted blue and sets the shared flagJackpot field. Each
' card's state is read from and written back to control colours looked up by name.
Partial Public Class Form1
    Inherits Form

#Region "Card Functions"

    ''' <summary>
    ''' Cells are found by building names such as "rtbCard3G4" (card number, column letter, row 1 to
    ''' 5), and Find also searches nested containers. Taking element 0 of Find's result throws when
    ''' no control has that name, so every card from 1 to 10 needs its label and all 25 cells on the
    ''' form.
    ''' </summary>
    Private Sub ThreeVerticalLinesJackpot()
        For k As Integer = 1 To 10
            ' A card whose label shows any other text is skipped entirely, and none of its cells
            ' is read.
            If Me.Controls.Find("lblRegisterCard" & k, True)(0).Text = "Card Registered" Then
                ' Both the count and the cell list are created again for each registered card, so
                ' columns counted on one card never add to another card's total.
                Dim voucherCount As Integer = 0
                Dim arrCell As New ArrayList
                'B
                If Me.Controls.Find("rtbCard" & k & "B1", True)(0).BackColor = Color.DodgerBlue And _
                    Me.Controls.Find("rtbCard" & k & "B2", True)(0).BackColor = Color.DodgerBlue And _
                    Me.Controls.Find("rtbCard" & k & "B3", True)(0).BackColor = Color.DodgerBlue And _
                    Me.Controls.Find("rtbCard" & k & "B4", True)(0).BackColor = Color.DodgerBlue And _
                    Me.Controls.Find("rtbCard" & k & "B5", True)(0).BackColor = Color.DodgerBlue Then
                Else
                    ' A column that is already all blue falls into the empty Then branch above and
                    ' is not counted. Only a column of red cells, or of red mixed with blue,
                    ' reaches this test. VB's And and Or evaluate both sides, so every Find in
                    ' this condition runs even after one cell has failed.
                    If (Me.Controls.Find("rtbCard" & k & "B1", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & k & "B1", True)(0).BackColor = Color.DodgerBlue) And _
                    (Me.Controls.Find("rtbCard" & k & "B2", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & k & "B2", True)(0).BackColor = Color.DodgerBlue) And _
                    (Me.Controls.Find("rtbCard" & k & "B3", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & k & "B3", True)(0).BackColor = Color.DodgerBlue) And _
                    (Me.Controls.Find("rtbCard" & k & "B4", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & k & "B4", True)(0).BackColor = Color.DodgerBlue) And _
                    (Me.Controls.Find("rtbCard" & k & "B5", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & k & "B5", True)(0).BackColor = Color.DodgerBlue) Then
                        ' Marks column B as counting. Its five cells are kept in arrCell in row
                        ' order so they can be recoloured later if the card reaches three columns.
                        voucherCount += 1
                        For n As Integer = 1 To 5
                            arrCell.Add(Me.Controls.Find("rtbCard" & k & "B" & n, True)(0))
                        Next
                    End If
                End If
                'I
                If Me.Controls.Find("rtbCard" & k & "I1", True)(0).BackColor = Color.DodgerBlue And _
                    Me.Controls.Find("rtbCard" & k & "I2", True)(0).BackColor = Color.DodgerBlue And _
                    Me.Controls.Find("rtbCard" & k & "I3", True)(0).BackColor = Color.DodgerBlue And _
                    Me.Controls.Find("rtbCard" & k & "I4", True)(0).BackColor = Color.DodgerBlue And _
                    Me.Controls.Find("rtbCard" & k & "I5", True)(0).BackColor = Color.DodgerBlue Then
                Else
                    ' Uses the same two-stage test as column B. An all-blue column is skipped;
                    ' otherwise every cell must be red or blue, so a single cell of any other
                    ' colour keeps the column from counting.
                    If (Me.Controls.Find("rtbCard" & k & "I1", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & k & "I1", True)(0).BackColor = Color.DodgerBlue) And _
                    (Me.Controls.Find("rtbCard" & k & "I2", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & k & "I2", True)(0).BackColor = Color.DodgerBlue) And _
                    (Me.Controls.Find("rtbCard" & k & "I3", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & k & "I3", True)(0).BackColor = Color.DodgerBlue) And _
                    (Me.Controls.Find("rtbCard" & k & "I4", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & k & "I4", True)(0).BackColor = Color.DodgerBlue) And _
                    (Me.Controls.Find("rtbCard" & k & "I5", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & k & "I5", True)(0).BackColor = Color.DodgerBlue) Then
                        voucherCount += 1
                        For n As Integer = 1 To 5
                            arrCell.Add(Me.Controls.Find("rtbCard" & k & "I" & n, True)(0))
                        Next
                    End If
                End If
                'N
                If Me.Controls.Find("rtbCard" & k & "N1", True)(0).BackColor = Color.DodgerBlue And _
                    Me.Controls.Find("rtbCard" & k & "N2", True)(0).BackColor = Color.DodgerBlue And _
                    Me.Controls.Find("rtbCard" & k & "N3", True)(0).BackColor = Color.DodgerBlue And _
                    Me.Controls.Find("rtbCard" & k & "N4", True)(0).BackColor = Color.DodgerBlue And _
                    Me.Controls.Find("rtbCard" & k & "N5", True)(0).BackColor = Color.DodgerBlue Then
                Else
                    ' For example, if N has rows 1 to 4 red and row 5 blue, it is not all blue.
                    ' Each cell then passes the red-or-blue test, so voucherCount rises by one and
                    ' the five N cells join arrCell.
                    If (Me.Controls.Find("rtbCard" & k & "N1", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & k & "N1", True)(0).BackColor = Color.DodgerBlue) And _
                    (Me.Controls.Find("rtbCard" & k & "N2", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & k & "N2", True)(0).BackColor = Color.DodgerBlue) And _
                    (Me.Controls.Find("rtbCard" & k & "N3", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & k & "N3", True)(0).BackColor = Color.DodgerBlue) And _
                    (Me.Controls.Find("rtbCard" & k & "N4", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & k & "N4", True)(0).BackColor = Color.DodgerBlue) And _
                    (Me.Controls.Find("rtbCard" & k & "N5", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & k & "N5", True)(0).BackColor = Color.DodgerBlue) Then
                        voucherCount += 1
                        For n As Integer = 1 To 5
                            arrCell.Add(Me.Controls.Find("rtbCard" & k & "N" & n, True)(0))
                        Next
                    End If
                End If
                'G
                If Me.Controls.Find("rtbCard" & k & "G1", True)(0).BackColor = Color.DodgerBlue And _
                    Me.Controls.Find("rtbCard" & k & "G2", True)(0).BackColor = Color.DodgerBlue And _
                    Me.Controls.Find("rtbCard" & k & "G3", True)(0).BackColor = Color.DodgerBlue And _
                    Me.Controls.Find("rtbCard" & k & "G4", True)(0).BackColor = Color.DodgerBlue And _
                    Me.Controls.Find("rtbCard" & k & "G5", True)(0).BackColor = Color.DodgerBlue Then
                Else
                    ' G and O follow the identical rule. The order in which the columns are
                    ' checked only changes the order of cells in arrCell, not the result.
                    If (Me.Controls.Find("rtbCard" & k & "G1", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & k & "G1", True)(0).BackColor = Color.DodgerBlue) And _
                    (Me.Controls.Find("rtbCard" & k & "G2", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & k & "G2", True)(0).BackColor = Color.DodgerBlue) And _
                    (Me.Controls.Find("rtbCard" & k & "G3", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & k & "G3", True)(0).BackColor = Color.DodgerBlue) And _
                    (Me.Controls.Find("rtbCard" & k & "G4", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & k & "G4", True)(0).BackColor = Color.DodgerBlue) And _
                    (Me.Controls.Find("rtbCard" & k & "G5", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & k & "G5", True)(0).BackColor = Color.DodgerBlue) Then
                        voucherCount += 1
                        For n As Integer = 1 To 5
                            arrCell.Add(Me.Controls.Find("rtbCard" & k & "G" & n, True)(0))
                        Next
                    End If
                End If
                'O
                If Me.Controls.Find("rtbCard" & k & "O1", True)(0).BackColor = Color.DodgerBlue And _
                Me.Controls.Find("rtbCard" & k & "O2", True)(0).BackColor = Color.DodgerBlue And _
                Me.Controls.Find("rtbCard" & k & "O3", True)(0).BackColor = Color.DodgerBlue And _
                Me.Controls.Find("rtbCard" & k & "O4", True)(0).BackColor = Color.DodgerBlue And _
                Me.Controls.Find("rtbCard" & k & "O5", True)(0).BackColor = Color.DodgerBlue Then
                Else
                    If (Me.Controls.Find("rtbCard" & k & "O1", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & k & "O1", True)(0).BackColor = Color.DodgerBlue) And _
                    (Me.Controls.Find("rtbCard" & k & "O2", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & k & "O2", True)(0).BackColor = Color.DodgerBlue) And _
                    (Me.Controls.Find("rtbCard" & k & "O3", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & k & "O3", True)(0).BackColor = Color.DodgerBlue) And _
                    (Me.Controls.Find("rtbCard" & k & "O4", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & k & "O4", True)(0).BackColor = Color.DodgerBlue) And _
                    (Me.Controls.Find("rtbCard" & k & "O5", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & k & "O5", True)(0).BackColor = Color.DodgerBlue) Then
                        voucherCount += 1
                        For n As Integer = 1 To 5
                            arrCell.Add(Me.Controls.Find("rtbCard" & k & "O" & n, True)(0))
                        Next
                    End If
                End If

                ' The count must equal three exactly. With B all blue and I, N and G counting,
                ' voucherCount is 3 and their 15 cells are repainted. If I, N, G and O all count,
                ' the total is 4 and nothing on this card changes.
                If voucherCount = 3 Then
                    ' arrCell holds cells only from counted columns, so it has exactly 15 entries
                    ' here. Each entry is cast to RichTextBox as the loop reads it.
                    For Each item As RichTextBox In arrCell
                        item.BackColor = Color.DodgerBlue
                        ' Name.Contains looks for the substring "N3", which, among these generated
                        ' names, appears only in the N column's row 3 cell. That cell's text
                        ' colour is set to its new back colour, so its text no longer shows
                        ' against the blue. The cell is in arrCell only when column N was one of
                        ' the three counted.
                        If item.Name.Contains("N3") Then
                            item.ForeColor = Color.DodgerBlue
                        End If
                    Next
                    ' flagJackpot is only ever set True in this method and never cleared here.
                    ' Once any card qualifies, a later card in the same pass cannot reset it.
                    flagJackpot = True
                End If
            End If
        Next
    End Sub

#End Region

End Class
