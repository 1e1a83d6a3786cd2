Option Strict On
Option Explicit On
Option Infer Off

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Scans cards 1 to 10 and looks on each registered card for three kinds of line: a row, a
    ''' column and a diagonal. A line qualifies when all five of its cells are Red or DodgerBlue and
    ''' at least one is Red. The first qualifying line of each kind is kept. When all three kinds
    ''' are present on the same card, the kept cells are painted DodgerBlue and flagBingo is set.
    ''' The three lines need not cross each other. Every label and cell control named here must
    ''' exist, because Controls.Find returns an empty array when no name matches, and taking element
    ''' (0) of it raises an exception.
    ''' </summary>
    Private Sub OneOfEach()
        'ONE OF EACH: a winning row, a winning column and a winning diagonal on the same card.
        Dim c As Integer = 1 'Card loop: check card 1, then 2, 3, 4... until we run out of cards.
        ' Becomes 1 when any of the five columns qualifies. It is reset to 0 at the start of each
        ' registered card, so a column found on one card never counts for the next.
        Dim col As Integer 'Processed for whether a column is a win.
        ' Becomes 1 when any of the five rows qualifies. It is reset to 0 for each registered
        ' card, so a row found on one card never counts for the next.
        Dim rw As Integer 'Processed for whether a row is a win.
        ' Becomes 1 when either diagonal qualifies. Both diagonals share this one flag, so a
        ' single qualifying diagonal is enough for the final three-way test.
        Dim diag As Integer 'Processed for whether a diagonal is a win.
        ' Declared outside the card loop, so it keeps its last value between uses. It is set back
        ' to 1 right before each diagonal walk. It then rises once per letter of bingoArr, so the
        ' first letter is paired with suffix 1, the second with 2, and so on.
        Dim rw2 As Integer 'Row number while collecting the first diagonal.
        ' Declared outside the card loop and set back to 5 before each use. It falls once per
        ' letter, so the first letter of bingoArr is paired with suffix 5, the next with 4, and so
        ' on down.
        Dim rw3 As Integer 'Row number while collecting the second diagonal.
        ' Rebuilt empty for each registered card. It takes the five cells of the first qualifying
        ' row. Rows are tested in the order B, I, N, G, O, and a row here is the five controls
        ' that share one letter, with suffixes 1 to 5.
        Dim RWArray As ArrayList 'Holds all RTBs of a winning row, if there is one.
        ' Rebuilt empty for each registered card. It takes the cells of the first qualifying
        ' column, tested in suffix order 1 to 5. A column here is one control per letter of
        ' bingoArr, all sharing the same numeric suffix.
        Dim TLBRArray As ArrayList 'Holds all RTBs of a winning column, if there is one.
        ' Rebuilt empty for each registered card. It takes the cells of the first qualifying
        ' diagonal. The B1-to-O5 diagonal is tested before B5-to-O1, so when both qualify only the
        ' first one's cells are kept here.
        Dim BLTRArray As ArrayList 'Holds all RTBs of a winning diagonal, if there is one.
        ' Post-test loop. c starts at 1 from its declaration, and the body repeats while c is at
        ' most 10 after the increment. So cards 1 through 10 are each examined exactly once per
        ' call.
        Do
            ' A card is checked only when its registration label reads exactly "Card Registered".
            ' Any other text skips the whole card, and its flags and lists keep whatever they
            ' held, but the final test sits inside this If, so a skipped card can never set
            ' flagBingo.
            If Me.Controls.Find("lblRegisterCard" & c, True)(0).Text = "Card Registered" Then
                'ROW VARIABLE: 0 = not found; 1 = found.
                rw = 0
                '.........................................................................................................................................
                RWArray = New ArrayList
                'ROW CHECK: 1
                If Me.Controls.Find("rtbCard" & c & "B1", True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & c & "B2", True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & c & "B3", True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & c & "B4", True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & c & "B5", True)(0).BackColor = Color.DodgerBlue Then
                ElseIf (Me.Controls.Find("rtbCard" & c & "B1", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & c & "B1", True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & c & "B2", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & c & "B2", True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & c & "B3", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & c & "B3", True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & c & "B4", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & c & "B4", True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & c & "B5", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & c & "B5", True)(0).BackColor = Color.DodgerBlue) Then
                    'FOUND WIN
                    rw = 1
                    ' Reaching this branch means the first If, whose body is empty, failed: a row
                    ' with all five cells DodgerBlue does nothing. So only a row that is fully Red
                    ' or DodgerBlue, with at least one Red, counts. VB's And and Or do not
                    ' short-circuit, so every Find in both conditions runs. A Count below 5 means
                    ' no earlier row has been kept on this card.
                    If RWArray.Count < 5 Then
                        'Row 1 IS used.
                        For i As Integer = 1 To 5
                            ' Adds B1 to B5 in order, which brings the list to five items. Any
                            ' later qualifying row on this card then sees Count = 5 and adds
                            ' nothing.
                            RWArray.Add(Me.Controls.Find("rtbCard" & c & "B" & i, True)(0))
                        Next
                    End If
                End If
                '.........................................................................................................................................
                'ROW CHECK: 2
                If Me.Controls.Find("rtbCard" & c & "I1", True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & c & "I2", True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & c & "I3", True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & c & "I4", True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & c & "I5", True)(0).BackColor = Color.DodgerBlue Then
                ElseIf (Me.Controls.Find("rtbCard" & c & "I1", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & c & "I1", True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & c & "I2", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & c & "I2", True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & c & "I3", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & c & "I3", True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & c & "I4", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & c & "I4", True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & c & "I5", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & c & "I5", True)(0).BackColor = Color.DodgerBlue) Then
                    'FOUND WIN
                    rw = 1
                    If RWArray.Count < 5 Then
                        'Row 2 IS used.
                        For i As Integer = 1 To 5
                            ' Adds I1 to I5 in order. This runs only when no earlier row was kept.
                            RWArray.Add(Me.Controls.Find("rtbCard" & c & "I" & i, True)(0))
                        Next
                    End If
                End If
                '.........................................................................................................................................
                'ROW CHECK: 3
                If Me.Controls.Find("rtbCard" & c & "N1", True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & c & "N2", True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & c & "N3", True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & c & "N4", True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & c & "N5", True)(0).BackColor = Color.DodgerBlue Then
                ElseIf (Me.Controls.Find("rtbCard" & c & "N1", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & c & "N1", True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & c & "N2", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & c & "N2", True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & c & "N3", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & c & "N3", True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & c & "N4", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & c & "N4", True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & c & "N5", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & c & "N5", True)(0).BackColor = Color.DodgerBlue) Then
                    'FOUND WIN
                    rw = 1
                    If RWArray.Count < 5 Then
                        'Row 3 IS used.
                        For i As Integer = 1 To 5
                            ' Adds N1 to N5. N3 is among them, and the recolouring step later
                            ' treats that cell specially.
                            RWArray.Add(Me.Controls.Find("rtbCard" & c & "N" & i, True)(0))
                        Next
                    End If
                End If
                '.........................................................................................................................................
                'ROW CHECK: 4
                If Me.Controls.Find("rtbCard" & c & "G1", True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & c & "G2", True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & c & "G3", True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & c & "G4", True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & c & "G5", True)(0).BackColor = Color.DodgerBlue Then
                ElseIf (Me.Controls.Find("rtbCard" & c & "G1", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & c & "G1", True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & c & "G2", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & c & "G2", True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & c & "G3", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & c & "G3", True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & c & "G4", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & c & "G4", True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & c & "G5", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & c & "G5", True)(0).BackColor = Color.DodgerBlue) Then
                    'FOUND WIN
                    rw = 1
                    If RWArray.Count < 5 Then
                        'Row 4 IS used.
                        For i As Integer = 1 To 5
                            ' Adds G1 to G5 in order.
                            RWArray.Add(Me.Controls.Find("rtbCard" & c & "G" & i, True)(0))
                        Next
                    End If
                End If
                '.........................................................................................................................................
                'ROW CHECK: 5
                If Me.Controls.Find("rtbCard" & c & "O1", True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & c & "O2", True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & c & "O3", True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & c & "O4", True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & c & "O5", True)(0).BackColor = Color.DodgerBlue Then
                ElseIf (Me.Controls.Find("rtbCard" & c & "O1", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & c & "O1", True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & c & "O2", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & c & "O2", True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & c & "O3", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & c & "O3", True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & c & "O4", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & c & "O4", True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & c & "O5", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & c & "O5", True)(0).BackColor = Color.DodgerBlue) Then
                    'FOUND WIN
                    rw = 1
                    ' Row O is the last row tested. If the list is still empty here, no row
                    ' qualified. In that case rw stays 0 and the final test fails for this card.
                    If RWArray.Count < 5 Then
                        'Row 5 IS used.
                        For i As Integer = 1 To 5
                            ' Adds O1 to O5 in order.
                            RWArray.Add(Me.Controls.Find("rtbCard" & c & "O" & i, True)(0))
                        Next
                    End If
                End If
                '.........................................................................................................................................
                'COL VARIABLE: 0 = not found; 1 = found.
                col = 0
                'Array to hold column RTB controls...
                TLBRArray = New ArrayList
                'Column 1
                If Me.Controls.Find("rtbCard" & c & "B1", True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & c & "I1", True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & c & "N1", True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & c & "G1", True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & c & "O1", True)(0).BackColor = Color.DodgerBlue Then
                ElseIf (Me.Controls.Find("rtbCard" & c & "B1", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & c & "B1", True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & c & "I1", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & c & "I1", True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & c & "N1", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & c & "N1", True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & c & "G1", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & c & "G1", True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & c & "O1", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & c & "O1", True)(0).BackColor = Color.DodgerBlue) Then
                    'FOUND WINNING COMBO POSSIBILITY...
                    col = 1
                    ' The column test mirrors the row test: a column whose five cells are all
                    ' DodgerBlue takes the empty first branch and is ignored. The Count check
                    ' keeps the first qualifying column. It relies on bingoArr yielding five
                    ' letters. With fewer, Count would stay below 5, and a later qualifying column
                    ' would be appended after the first.
                    If TLBRArray.Count < 5 Then
                        'Column controls have NOT been collected.
                        For Each bArr As String In bingoArr
                            'One control per letter in this column.
                            TLBRArray.Add(Me.Controls.Find("rtbCard" & c & bArr & "1", True)(0))
                        Next
                    End If
                End If
                '.........................................................................................................................................
                'Column 2
                If Me.Controls.Find("rtbCard" & c & "B2", True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & c & "I2", True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & c & "N2", True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & c & "G2", True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & c & "O2", True)(0).BackColor = Color.DodgerBlue Then
                ElseIf (Me.Controls.Find("rtbCard" & c & "B2", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & c & "B2", True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & c & "I2", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & c & "I2", True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & c & "N2", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & c & "N2", True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & c & "G2", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & c & "G2", True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & c & "O2", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & c & "O2", True)(0).BackColor = Color.DodgerBlue) Then
                    'FOUND WINNING COMBO POSSIBILITY...
                    col = 1
                    ' Column 2's cells are stored only when column 1 did not qualify. col becomes
                    ' 1 either way.
                    If TLBRArray.Count < 5 Then
                        'Column controls have NOT been collected.
                        For Each bArr As String In bingoArr
                            'One control per letter in this column.
                            TLBRArray.Add(Me.Controls.Find("rtbCard" & c & bArr & "2", True)(0))
                        Next
                    End If
                End If
                '.........................................................................................................................................
                'Column 3
                If Me.Controls.Find("rtbCard" & c & "B3", True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & c & "I3", True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & c & "N3", True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & c & "G3", True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & c & "O3", True)(0).BackColor = Color.DodgerBlue Then
                ElseIf (Me.Controls.Find("rtbCard" & c & "B3", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & c & "B3", True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & c & "I3", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & c & "I3", True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & c & "N3", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & c & "N3", True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & c & "G3", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & c & "G3", True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & c & "O3", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & c & "O3", True)(0).BackColor = Color.DodgerBlue) Then
                    'FOUND WINNING COMBO POSSIBILITY...
                    col = 1
                    ' Column 3 takes N3, the centre cell, and the recolouring step later handles
                    ' that cell specially. Its cells are stored only if columns 1 and 2 failed.
                    If TLBRArray.Count < 5 Then
                        'Column controls have NOT been collected.
                        For Each bArr As String In bingoArr
                            'One control per letter in this column.
                            TLBRArray.Add(Me.Controls.Find("rtbCard" & c & bArr & "3", True)(0))
                        Next
                    End If
                End If
                '.........................................................................................................................................
                'Column 4
                If Me.Controls.Find("rtbCard" & c & "B4", True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & c & "I4", True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & c & "N4", True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & c & "G4", True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & c & "O4", True)(0).BackColor = Color.DodgerBlue Then
                ElseIf (Me.Controls.Find("rtbCard" & c & "B4", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & c & "B4", True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & c & "I4", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & c & "I4", True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & c & "N4", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & c & "N4", True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & c & "G4", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & c & "G4", True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & c & "O4", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & c & "O4", True)(0).BackColor = Color.DodgerBlue) Then
                    'FOUND WINNING COMBO POSSIBILITY...
                    col = 1
                    ' Column 4's cells are stored only when columns 1 to 3 all failed to qualify
                    ' on this card.
                    If TLBRArray.Count < 5 Then
                        'Column controls have NOT been collected.
                        For Each bArr As String In bingoArr
                            'One control per letter in this column.
                            TLBRArray.Add(Me.Controls.Find("rtbCard" & c & bArr & "4", True)(0))
                        Next
                    End If
                End If
                '.........................................................................................................................................
                'Column 5
                If Me.Controls.Find("rtbCard" & c & "B5", True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & c & "I5", True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & c & "N5", True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & c & "G5", True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & c & "O5", True)(0).BackColor = Color.DodgerBlue Then
                ElseIf (Me.Controls.Find("rtbCard" & c & "B5", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & c & "B5", True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & c & "I5", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & c & "I5", True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & c & "N5", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & c & "N5", True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & c & "G5", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & c & "G5", True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & c & "O5", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & c & "O5", True)(0).BackColor = Color.DodgerBlue) Then
                    'FOUND WINNING COMBO POSSIBILITY...
                    col = 1
                    ' Column 5 is the last column tested. An empty list after this point means col
                    ' is still 0, and the card cannot satisfy the final test.
                    If TLBRArray.Count < 5 Then
                        'Column controls have NOT been collected.
                        For Each bArr As String In bingoArr
                            'One control per letter in this column.
                            TLBRArray.Add(Me.Controls.Find("rtbCard" & c & bArr & "5", True)(0))
                        Next
                    End If
                End If
                '.........................................................................................................................................
                'DIAGONAL VARIABLE: 0 = not found; 1 = found.
                diag = 0
                'Array to hold diagonal RTB controls...
                BLTRArray = New ArrayList
                'Diagonal B1 to O5
                If Me.Controls.Find("rtbCard" & c & "B1", True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & c & "I2", True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & c & "N3", True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & c & "G4", True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & c & "O5", True)(0).BackColor = Color.DodgerBlue Then
                ElseIf (Me.Controls.Find("rtbCard" & c & "B1", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & c & "B1", True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & c & "I2", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & c & "I2", True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & c & "N3", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & c & "N3", True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & c & "G4", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & c & "G4", True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & c & "O5", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & c & "O5", True)(0).BackColor = Color.DodgerBlue) Then
                    'FOUND WINNING COMBO POSSIBILITY...
                    diag = 1
                    ' This reset is needed because rw2 is declared outside the card loop. After a
                    ' full walk over five letters it ends at 6. Without the reset, the next walk
                    ' would look up names ending in 6 and beyond.
                    rw2 = 1
                    ' The list is always empty here, since this is the first diagonal tested after
                    ' BLTRArray is rebuilt. So this check passes whenever this branch runs.
                    If BLTRArray.Count < 5 Then
                        'Diagonal controls have NOT been collected.
                        For Each bArr As String In bingoArr
                            'B1 I2 N3 G4 O5...
                            BLTRArray.Add(Me.Controls.Find("rtbCard" & c & bArr & rw2, True)(0))
                            ' Raises the suffix after each lookup, so each letter is paired with
                            ' the next number. With a five-letter bingoArr, the suffixes run 1 to
                            ' 5.
                            rw2 += 1
                        Next
                    End If
                End If
                '.........................................................................................................................................
                'Diagonal B5 to O1
                If Me.Controls.Find("rtbCard" & c & "B5", True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & c & "I4", True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & c & "N3", True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & c & "G2", True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & c & "O1", True)(0).BackColor = Color.DodgerBlue Then
                ElseIf (Me.Controls.Find("rtbCard" & c & "B5", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & c & "B5", True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & c & "I4", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & c & "I4", True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & c & "N3", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & c & "N3", True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & c & "G2", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & c & "G2", True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & c & "O1", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & c & "O1", True)(0).BackColor = Color.DodgerBlue) Then
                    'FOUND WINNING COMBO POSSIBILITY...
                    diag = 1
                    ' rw3 is also declared outside the card loop. After a full five-letter walk it
                    ' ends at 0, so setting it back to 5 here starts the walk from the right end
                    ' again.
                    rw3 = 5
                    ' When the B1-to-O5 diagonal already qualified, Count is 5 and these cells are
                    ' not added, but diag is still 1. So the list holds whichever diagonal was
                    ' tested first.
                    If BLTRArray.Count < 5 Then
                        'Diagonal controls have NOT been collected.
                        For Each bArr As String In bingoArr
                            'B5 I4 N3 G2 O1...
                            BLTRArray.Add(Me.Controls.Find("rtbCard" & c & bArr & rw3, True)(0))
                            ' Lowers the suffix after each lookup. For five letters the suffixes
                            ' run 5, 4, 3, 2, 1.
                            rw3 -= 1
                        Next
                    End If
                End If
                '.........................................................................................................................................
                If col = 1 And rw = 1 And diag = 1 Then
                    'winning squares exist in a column, a row and a diagonal.
                    For Each rtbo As RichTextBox In TLBRArray
                        'change to blue.
                        rtbo.BackColor = Color.DodgerBlue
                        ' Each collected control is cast to RichTextBox by this loop, so every
                        ' matched cell must really be one at run time. N3 lies in column 3, row 3
                        ' and both diagonals, so it may appear in several lists and be recoloured
                        ' more than once, which changes nothing. Setting its ForeColor to the same
                        ' DodgerBlue as its BackColor makes its text blend into the background.
                        ' Example: on card 2 the name rtbCard2N3 contains "N3".
                        If rtbo.Name.Contains("N3") Then
                            rtbo.ForeColor = Color.DodgerBlue
                        End If
                    Next
                    ' Paints the kept diagonal's cells. Together with the other two loops, every
                    ' cell of the three winning lines ends up DodgerBlue, whatever its earlier Red
                    ' or DodgerBlue state.
                    For Each rtbo As RichTextBox In BLTRArray
                        'change to blue.
                        rtbo.BackColor = Color.DodgerBlue
                        ' The centre cell is checked again here because the kept column may have
                        ' been a column other than column 3, so N3 may not have been painted yet.
                        If rtbo.Name.Contains("N3") Then
                            rtbo.ForeColor = Color.DodgerBlue
                        End If
                    Next
                    ' Once these lines are fully DodgerBlue, a later call sends them into the
                    ' empty first branches, and the same lines no longer qualify. flagBingo is
                    ' only ever set to True here, never cleared. So a win on an earlier card stays
                    ' flagged even if later cards in the loop do not win.
                    For Each rtbo As RichTextBox In RWArray
                        'change to blue.
                        rtbo.BackColor = Color.DodgerBlue
                        ' The kept row may be row N, which holds the centre cell. This check
                        ' covers the case where neither the kept column nor the kept diagonal
                        ' passed through N3.
                        If rtbo.Name.Contains("N3") Then
                            rtbo.ForeColor = Color.DodgerBlue
                        End If
                    Next
                    'set win confirmation flag to true...
                    flagBingo = True
                End If
            End If
            'next card...
            c += 1
        Loop While c <= 10
    End Sub

End Class
