' Scans every registered bingo card on the form for a four-corners-plus-one-line pattern and
' paints the squares of that pattern DodgerBlue. Squares are found by composed control names built
' from "rtbCard", the card number, a column letter and a row digit, and their BackColor is the
' only game state read: Red or DodgerBlue counts as covered, and a line whose squares are all
' DodgerBlue is passed over. For each card the method first tests the four corners, then builds
' separate candidate lists for columns, rows and diagonals, and only after all tests does it
' paint, so painting one pattern cannot change what the tests found for the same card. Rows and
' diagonals take their letters from the shared bingoArr, and any payout is recorded in the shared
' flagJackpot.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    Private Sub FourPlusOneJackpot()
        Dim cardNumber As Integer
        ' Every card from 1 to 10 must have a lblRegisterCard label and all twenty-five rtbCard
        ' squares, because Find returns an empty array when no control has the composed name and
        ' indexing it with (0) then throws.
        For cardNumber = 1 To 10
            ' Only a label reading exactly "Card Registered" lets the card be checked; any other
            ' text, including an empty label, skips the card. Passing True to Find searches nested
            ' containers as well, so labels and squares may sit inside panels or group boxes.
            If Me.Controls.Find("lblRegisterCard" & cardNumber, True)(0).Text = "Card Registered" Then
                Dim flagCorner As Boolean
                ' flagCorner is reset for every card, so one card's corner result never carries
                ' over to the next card.
                flagCorner = False
                'corner
                If (Me.Controls.Find("rtbCard" & cardNumber & "B1", True)(0).BackColor = Color.DodgerBlue And
                 Me.Controls.Find("rtbCard" & cardNumber & "B5", True)(0).BackColor = Color.DodgerBlue And
                 Me.Controls.Find("rtbCard" & cardNumber & "O5", True)(0).BackColor = Color.DodgerBlue And
                 Me.Controls.Find("rtbCard" & cardNumber & "O1", True)(0).BackColor = Color.DodgerBlue) Then
                    'do not mark
                Else
                    ' Each corner counts when it is Red or DodgerBlue, and the outer test has
                    ' already ruled out all four being DodgerBlue, so at least one corner is Red
                    ' here. VB's And and Or do not short-circuit, so every Find call in the
                    ' condition runs even after one part is already False.
                    If (Me.Controls.Find("rtbCard" & cardNumber & "B1", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & cardNumber & "B1", True)(0).BackColor = Color.DodgerBlue) And
                (Me.Controls.Find("rtbCard" & cardNumber & "B5", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & cardNumber & "B5", True)(0).BackColor = Color.DodgerBlue) And
                (Me.Controls.Find("rtbCard" & cardNumber & "O5", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & cardNumber & "O5", True)(0).BackColor = Color.DodgerBlue) And
                (Me.Controls.Find("rtbCard" & cardNumber & "O1", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & cardNumber & "O1", True)(0).BackColor = Color.DodgerBlue) Then
                        ' flagCorner alone paints nothing; it only enables the three paint steps
                        ' at the end, each of which also needs one qualifying line.
                        flagCorner = True
                    End If
                End If
                ' switch counts qualifying columns, rowSwitch counts qualifying rows and columnCnt
                ' counts qualifying diagonals; each paint step requires its own count to be
                ' exactly 1, not merely at least 1.
                Dim switch As Integer
                Dim columnCnt As Integer
                ' switch2 serves as the row digit in the column loops and as the stepping row
                ' index for the diagonals; each use assigns it before reading it, so the value 6
                ' it holds after a For loop does no harm.
                Dim switch2 As Integer
                ' switch is set to 0 for each card; the diagonal counter columnCnt is set to 0
                ' further down, just before the diagonal tests.
                switch = 0
                'letter B-----------------------------------------------------------------------------------------------------
                Dim listbreak As ArrayList
                ' listbreak collects the five squares of each qualifying column in the order the
                ' column tests run. With two qualifying columns it would hold ten squares, but it
                ' is then never painted because switch is not 1.
                listbreak = New ArrayList
                'B1-------------------------------------------------------------------------------------------------------
                If (Me.Controls.Find("rtbCard" & cardNumber & "B1", True)(0).BackColor = Color.DodgerBlue And
                     Me.Controls.Find("rtbCard" & cardNumber & "B2", True)(0).BackColor = Color.DodgerBlue And
                     Me.Controls.Find("rtbCard" & cardNumber & "B3", True)(0).BackColor = Color.DodgerBlue And
                     Me.Controls.Find("rtbCard" & cardNumber & "B4", True)(0).BackColor = Color.DodgerBlue And
                     Me.Controls.Find("rtbCard" & cardNumber & "B5", True)(0).BackColor = Color.DodgerBlue) Then
                    'do not mark
                Else
                    ' Same two-stage test as the corners. A column already wholly DodgerBlue is
                    ' skipped. Otherwise it qualifies when all five squares are Red or DodgerBlue,
                    ' for example B1 Red and B2 to B5 DodgerBlue. Color equality compares more
                    ' than the ARGB value, so a square coloured through Color.FromArgb with
                    ' DodgerBlue's numbers would not match here.
                    If (Me.Controls.Find("rtbCard" & cardNumber & "B1", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & cardNumber & "B1", True)(0).BackColor = Color.DodgerBlue) And
                 (Me.Controls.Find("rtbCard" & cardNumber & "B2", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & cardNumber & "B2", True)(0).BackColor = Color.DodgerBlue) And
                 (Me.Controls.Find("rtbCard" & cardNumber & "B3", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & cardNumber & "B3", True)(0).BackColor = Color.DodgerBlue) And
                 (Me.Controls.Find("rtbCard" & cardNumber & "B4", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & cardNumber & "B4", True)(0).BackColor = Color.DodgerBlue) And
                 (Me.Controls.Find("rtbCard" & cardNumber & "B5", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & cardNumber & "B5", True)(0).BackColor = Color.DodgerBlue) Then
                        ' Column B shares B1 and B5 with the corner test, so a qualifying B column
                        ' already means two of the corners are covered.
                        switch = switch + 1
                        For switch2 = 1 To 5
                            ' The list stores the found controls themselves, so painting the list
                            ' later recolours the squares on the form directly.
                            listbreak.Add(Me.Controls.Find("rtbCard" & cardNumber & "B" & switch2, True)(0))
                        Next
                    End If
                End If
                'letter I---------------------------------------------------------------------------------------------------
                If (Me.Controls.Find("rtbCard" & cardNumber & "I1", True)(0).BackColor = Color.DodgerBlue And
                         Me.Controls.Find("rtbCard" & cardNumber & "I2", True)(0).BackColor = Color.DodgerBlue And
                         Me.Controls.Find("rtbCard" & cardNumber & "I3", True)(0).BackColor = Color.DodgerBlue And
                         Me.Controls.Find("rtbCard" & cardNumber & "I4", True)(0).BackColor = Color.DodgerBlue And
                         Me.Controls.Find("rtbCard" & cardNumber & "I5", True)(0).BackColor = Color.DodgerBlue) Then
                    'do notmark
                Else
                    If (Me.Controls.Find("rtbCard" & cardNumber & "I1", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & cardNumber & "I1", True)(0).BackColor = Color.DodgerBlue) And
                     (Me.Controls.Find("rtbCard" & cardNumber & "I2", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & cardNumber & "I2", True)(0).BackColor = Color.DodgerBlue) And
                     (Me.Controls.Find("rtbCard" & cardNumber & "I3", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & cardNumber & "I3", True)(0).BackColor = Color.DodgerBlue) And
                     (Me.Controls.Find("rtbCard" & cardNumber & "I4", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & cardNumber & "I4", True)(0).BackColor = Color.DodgerBlue) And
                     (Me.Controls.Find("rtbCard" & cardNumber & "I5", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & cardNumber & "I5", True)(0).BackColor = Color.DodgerBlue) Then
                        switch = switch + 1
                        For switch2 = 1 To 5
                            listbreak.Add(Me.Controls.Find("rtbCard" & cardNumber & "I" & switch2, True)(0))
                        Next
                    End If
                End If
                'letter N----------------------------------------------------------------------------------------------------
                If (Me.Controls.Find("rtbCard" & cardNumber & "N1", True)(0).BackColor = Color.DodgerBlue And
                        Me.Controls.Find("rtbCard" & cardNumber & "N2", True)(0).BackColor = Color.DodgerBlue And
                        Me.Controls.Find("rtbCard" & cardNumber & "N3", True)(0).BackColor = Color.DodgerBlue And
                        Me.Controls.Find("rtbCard" & cardNumber & "N4", True)(0).BackColor = Color.DodgerBlue And
                        Me.Controls.Find("rtbCard" & cardNumber & "N5", True)(0).BackColor = Color.DodgerBlue) Then
                    'do not mark
                Else
                    ' Column N contains N3, the centre square, which the paint steps also give a
                    ' DodgerBlue ForeColor.
                    If (Me.Controls.Find("rtbCard" & cardNumber & "N1", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & cardNumber & "N1", True)(0).BackColor = Color.DodgerBlue) And
                    (Me.Controls.Find("rtbCard" & cardNumber & "N2", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & cardNumber & "N2", True)(0).BackColor = Color.DodgerBlue) And
                    (Me.Controls.Find("rtbCard" & cardNumber & "N3", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & cardNumber & "N3", True)(0).BackColor = Color.DodgerBlue) And
                    (Me.Controls.Find("rtbCard" & cardNumber & "N4", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & cardNumber & "N4", True)(0).BackColor = Color.DodgerBlue) And
                    (Me.Controls.Find("rtbCard" & cardNumber & "N5", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & cardNumber & "N5", True)(0).BackColor = Color.DodgerBlue) Then
                        switch = switch + 1
                        For switch2 = 1 To 5
                            listbreak.Add(Me.Controls.Find("rtbCard" & cardNumber & "N" & switch2, True)(0))
                        Next
                    End If
                End If
                'letter G----------------------------------------------------------------------------------------
                If (Me.Controls.Find("rtbCard" & cardNumber & "G1", True)(0).BackColor = Color.DodgerBlue And
                        Me.Controls.Find("rtbCard" & cardNumber & "G2", True)(0).BackColor = Color.DodgerBlue And
                        Me.Controls.Find("rtbCard" & cardNumber & "G3", True)(0).BackColor = Color.DodgerBlue And
                        Me.Controls.Find("rtbCard" & cardNumber & "G4", True)(0).BackColor = Color.DodgerBlue And
                        Me.Controls.Find("rtbCard" & cardNumber & "G5", True)(0).BackColor = Color.DodgerBlue) Then
                    'do not mark
                Else
                    ' Column G follows the same rule as the other columns.
                    If (Me.Controls.Find("rtbCard" & cardNumber & "G1", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & cardNumber & "G1", True)(0).BackColor = Color.DodgerBlue) And
                         (Me.Controls.Find("rtbCard" & cardNumber & "G2", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & cardNumber & "G2", True)(0).BackColor = Color.DodgerBlue) And
                         (Me.Controls.Find("rtbCard" & cardNumber & "G3", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & cardNumber & "G3", True)(0).BackColor = Color.DodgerBlue) And
                         (Me.Controls.Find("rtbCard" & cardNumber & "G4", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & cardNumber & "G4", True)(0).BackColor = Color.DodgerBlue) And
                         (Me.Controls.Find("rtbCard" & cardNumber & "G5", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & cardNumber & "G5", True)(0).BackColor = Color.DodgerBlue) Then
                        switch = switch + 1
                        For switch2 = 1 To 5
                            listbreak.Add(Me.Controls.Find("rtbCard" & cardNumber & "G" & switch2, True)(0))
                        Next
                    End If
                End If
                'letter O----------------------------------------------------------------------------------
                If (Me.Controls.Find("rtbCard" & cardNumber & "O1", True)(0).BackColor = Color.DodgerBlue And
                        Me.Controls.Find("rtbCard" & cardNumber & "O2", True)(0).BackColor = Color.DodgerBlue And
                        Me.Controls.Find("rtbCard" & cardNumber & "O3", True)(0).BackColor = Color.DodgerBlue And
                        Me.Controls.Find("rtbCard" & cardNumber & "O4", True)(0).BackColor = Color.DodgerBlue And
                        Me.Controls.Find("rtbCard" & cardNumber & "O5", True)(0).BackColor = Color.DodgerBlue) Then
                    'do not mark
                Else
                    ' Column O shares O1 and O5 with the corner test, so a qualifying O column
                    ' already means two of the corners are covered.
                    If (Me.Controls.Find("rtbCard" & cardNumber & "O1", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & cardNumber & "O1", True)(0).BackColor = Color.DodgerBlue) And
                         (Me.Controls.Find("rtbCard" & cardNumber & "O2", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & cardNumber & "O2", True)(0).BackColor = Color.DodgerBlue) And
                         (Me.Controls.Find("rtbCard" & cardNumber & "O3", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & cardNumber & "O3", True)(0).BackColor = Color.DodgerBlue) And
                         (Me.Controls.Find("rtbCard" & cardNumber & "O4", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & cardNumber & "O4", True)(0).BackColor = Color.DodgerBlue) And
                         (Me.Controls.Find("rtbCard" & cardNumber & "O5", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & cardNumber & "O5", True)(0).BackColor = Color.DodgerBlue) Then
                        switch = switch + 1
                        For switch2 = 1 To 5
                            listbreak.Add(Me.Controls.Find("rtbCard" & cardNumber & "O" & switch2, True)(0))
                        Next
                    End If
                End If
                'rows--------------------------------------------------------------------------------------------------------
                Dim rowSwitch As Integer
                Dim listSwitch As ArrayList
                rowSwitch = 0
                ' listSwitch gathers row squares the same way listbreak gathers column squares,
                ' five per qualifying row.
                listSwitch = New ArrayList
                If (Me.Controls.Find("rtbCard" & cardNumber & "B1", True)(0).BackColor = Color.DodgerBlue And
                Me.Controls.Find("rtbCard" & cardNumber & "I1", True)(0).BackColor = Color.DodgerBlue And
                Me.Controls.Find("rtbCard" & cardNumber & "N1", True)(0).BackColor = Color.DodgerBlue And
                Me.Controls.Find("rtbCard" & cardNumber & "G1", True)(0).BackColor = Color.DodgerBlue And
                Me.Controls.Find("rtbCard" & cardNumber & "O1", True)(0).BackColor = Color.DodgerBlue) Then
                    'do not
                Else
                    ' Row 1 runs from B1 across to O1 and contains corners B1 and O1, so it
                    ' overlaps the corner test as column B and column O do.
                    If (Me.Controls.Find("rtbCard" & cardNumber & "B1", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & cardNumber & "B1", True)(0).BackColor = Color.DodgerBlue) And
                    (Me.Controls.Find("rtbCard" & cardNumber & "I1", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & cardNumber & "I1", True)(0).BackColor = Color.DodgerBlue) And
                    (Me.Controls.Find("rtbCard" & cardNumber & "N1", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & cardNumber & "N1", True)(0).BackColor = Color.DodgerBlue) And
                    (Me.Controls.Find("rtbCard" & cardNumber & "G1", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & cardNumber & "G1", True)(0).BackColor = Color.DodgerBlue) And
                    (Me.Controls.Find("rtbCard" & cardNumber & "O1", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & cardNumber & "O1", True)(0).BackColor = Color.DodgerBlue) Then
                        rowSwitch = rowSwitch + 1
                        ' The squares are taken through bingoArr, so the painted squares match the
                        ' tested ones only if bingoArr yields exactly the letters B, I, N, G and
                        ' O; any other letter would make Find fail or pick different squares.
                        For Each letter As String In bingoArr
                            listSwitch.Add(Me.Controls.Find("rtbCard" & cardNumber & letter & "1", True)(0))
                        Next
                    End If
                End If
                If (Me.Controls.Find("rtbCard" & cardNumber & "B2", True)(0).BackColor = Color.DodgerBlue And
                    Me.Controls.Find("rtbCard" & cardNumber & "I2", True)(0).BackColor = Color.DodgerBlue And
                    Me.Controls.Find("rtbCard" & cardNumber & "N2", True)(0).BackColor = Color.DodgerBlue And
                    Me.Controls.Find("rtbCard" & cardNumber & "G2", True)(0).BackColor = Color.DodgerBlue And
                    Me.Controls.Find("rtbCard" & cardNumber & "O2", True)(0).BackColor = Color.DodgerBlue) Then
                    'do not
                Else
                    ' Row 2 uses the same test with digit 2.
                    If (Me.Controls.Find("rtbCard" & cardNumber & "B2", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & cardNumber & "B2", True)(0).BackColor = Color.DodgerBlue) And
                         (Me.Controls.Find("rtbCard" & cardNumber & "I2", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & cardNumber & "I2", True)(0).BackColor = Color.DodgerBlue) And
                         (Me.Controls.Find("rtbCard" & cardNumber & "N2", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & cardNumber & "N2", True)(0).BackColor = Color.DodgerBlue) And
                         (Me.Controls.Find("rtbCard" & cardNumber & "G2", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & cardNumber & "G2", True)(0).BackColor = Color.DodgerBlue) And
                         (Me.Controls.Find("rtbCard" & cardNumber & "O2", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & cardNumber & "O2", True)(0).BackColor = Color.DodgerBlue) Then
                        rowSwitch = rowSwitch + 1
                        For Each letter As String In bingoArr
                            listSwitch.Add(Me.Controls.Find("rtbCard" & cardNumber & letter & "2", True)(0))
                        Next
                    End If
                End If
                If (Me.Controls.Find("rtbCard" & cardNumber & "B3", True)(0).BackColor = Color.DodgerBlue And
                    Me.Controls.Find("rtbCard" & cardNumber & "I3", True)(0).BackColor = Color.DodgerBlue And
                    Me.Controls.Find("rtbCard" & cardNumber & "N3", True)(0).BackColor = Color.DodgerBlue And
                    Me.Controls.Find("rtbCard" & cardNumber & "G3", True)(0).BackColor = Color.DodgerBlue And
                    Me.Controls.Find("rtbCard" & cardNumber & "O3", True)(0).BackColor = Color.DodgerBlue) Then
                    'do not mar
                Else
                    ' Row 3 passes through the centre square N3.
                    If (Me.Controls.Find("rtbCard" & cardNumber & "B3", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & cardNumber & "B3", True)(0).BackColor = Color.DodgerBlue) And
                         (Me.Controls.Find("rtbCard" & cardNumber & "I3", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & cardNumber & "I3", True)(0).BackColor = Color.DodgerBlue) And
                         (Me.Controls.Find("rtbCard" & cardNumber & "N3", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & cardNumber & "N3", True)(0).BackColor = Color.DodgerBlue) And
                         (Me.Controls.Find("rtbCard" & cardNumber & "G3", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & cardNumber & "G3", True)(0).BackColor = Color.DodgerBlue) And
                         (Me.Controls.Find("rtbCard" & cardNumber & "O3", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & cardNumber & "O3", True)(0).BackColor = Color.DodgerBlue) Then
                        rowSwitch = rowSwitch + 1
                        For Each letter As String In bingoArr
                            listSwitch.Add(Me.Controls.Find("rtbCard" & cardNumber & letter & "3", True)(0))
                        Next
                    End If
                End If
                If (Me.Controls.Find("rtbCard" & cardNumber & "B4", True)(0).BackColor = Color.DodgerBlue And
                    Me.Controls.Find("rtbCard" & cardNumber & "I4", True)(0).BackColor = Color.DodgerBlue And
                    Me.Controls.Find("rtbCard" & cardNumber & "N4", True)(0).BackColor = Color.DodgerBlue And
                    Me.Controls.Find("rtbCard" & cardNumber & "G4", True)(0).BackColor = Color.DodgerBlue And
                    Me.Controls.Find("rtbCard" & cardNumber & "O4", True)(0).BackColor = Color.DodgerBlue) Then
                    'do not
                Else
                    ' Row 4 uses the same test with digit 4.
                    If (Me.Controls.Find("rtbCard" & cardNumber & "B4", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & cardNumber & "B4", True)(0).BackColor = Color.DodgerBlue) And
                         (Me.Controls.Find("rtbCard" & cardNumber & "I4", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & cardNumber & "I4", True)(0).BackColor = Color.DodgerBlue) And
                         (Me.Controls.Find("rtbCard" & cardNumber & "N4", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & cardNumber & "N4", True)(0).BackColor = Color.DodgerBlue) And
                         (Me.Controls.Find("rtbCard" & cardNumber & "G4", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & cardNumber & "G4", True)(0).BackColor = Color.DodgerBlue) And
                         (Me.Controls.Find("rtbCard" & cardNumber & "O4", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & cardNumber & "O4", True)(0).BackColor = Color.DodgerBlue) Then
                        rowSwitch = rowSwitch + 1
                        For Each letter As String In bingoArr
                            listSwitch.Add(Me.Controls.Find("rtbCard" & cardNumber & letter & "4", True)(0))
                        Next
                    End If
                End If
                If (Me.Controls.Find("rtbCard" & cardNumber & "B5", True)(0).BackColor = Color.DodgerBlue And
                    Me.Controls.Find("rtbCard" & cardNumber & "I5", True)(0).BackColor = Color.DodgerBlue And
                    Me.Controls.Find("rtbCard" & cardNumber & "N5", True)(0).BackColor = Color.DodgerBlue And
                    Me.Controls.Find("rtbCard" & cardNumber & "G5", True)(0).BackColor = Color.DodgerBlue And
                    Me.Controls.Find("rtbCard" & cardNumber & "O5", True)(0).BackColor = Color.DodgerBlue) Then
                    'do not
                Else
                    ' Row 5 contains corners B5 and O5.
                    If (Me.Controls.Find("rtbCard" & cardNumber & "B5", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & cardNumber & "B5", True)(0).BackColor = Color.DodgerBlue) And
                         (Me.Controls.Find("rtbCard" & cardNumber & "I5", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & cardNumber & "I5", True)(0).BackColor = Color.DodgerBlue) And
                         (Me.Controls.Find("rtbCard" & cardNumber & "N5", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & cardNumber & "N5", True)(0).BackColor = Color.DodgerBlue) And
                         (Me.Controls.Find("rtbCard" & cardNumber & "G5", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & cardNumber & "G5", True)(0).BackColor = Color.DodgerBlue) And
                         (Me.Controls.Find("rtbCard" & cardNumber & "O5", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & cardNumber & "O5", True)(0).BackColor = Color.DodgerBlue) Then
                        rowSwitch = rowSwitch + 1
                        For Each letter As String In bingoArr
                            listSwitch.Add(Me.Controls.Find("rtbCard" & cardNumber & letter & "5", True)(0))
                        Next
                    End If
                End If
                'diagonal
                Dim diagonalswitch As ArrayList
                ' diagonalswitch holds the squares of each qualifying diagonal; columnCnt counts
                ' those diagonals and starts from 0 for each card.
                diagonalswitch = New ArrayList
                columnCnt = 0
                ' The first diagonal runs from B1 down to O5 through N3.
                If (Me.Controls.Find("rtbCard" & cardNumber & "B1", True)(0).BackColor = Color.DodgerBlue And
                       Me.Controls.Find("rtbCard" & cardNumber & "I2", True)(0).BackColor = Color.DodgerBlue And
                       Me.Controls.Find("rtbCard" & cardNumber & "N3", True)(0).BackColor = Color.DodgerBlue And
                       Me.Controls.Find("rtbCard" & cardNumber & "G4", True)(0).BackColor = Color.DodgerBlue And
                       Me.Controls.Find("rtbCard" & cardNumber & "O5", True)(0).BackColor = Color.DodgerBlue) Then
                    'do not
                Else
                    If (Me.Controls.Find("rtbCard" & cardNumber & "B1", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & cardNumber & "B1", True)(0).BackColor = Color.DodgerBlue) And
                    (Me.Controls.Find("rtbCard" & cardNumber & "I2", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & cardNumber & "I2", True)(0).BackColor = Color.DodgerBlue) And
                    (Me.Controls.Find("rtbCard" & cardNumber & "N3", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & cardNumber & "N3", True)(0).BackColor = Color.DodgerBlue) And
                    (Me.Controls.Find("rtbCard" & cardNumber & "G4", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & cardNumber & "G4", True)(0).BackColor = Color.DodgerBlue) And
                    (Me.Controls.Find("rtbCard" & cardNumber & "O5", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & cardNumber & "O5", True)(0).BackColor = Color.DodgerBlue) Then
                        columnCnt = columnCnt + 1
                        ' Starting at 1 and adding 1 per letter pairs bingoArr's first letter with
                        ' row 1, its second with row 2 and so on, giving B1, I2, N3, G4, O5 when
                        ' bingoArr is in B, I, N, G, O order.
                        switch2 = 1
                        For Each letter As String In bingoArr
                            diagonalswitch.Add(Me.Controls.Find("rtbCard" & cardNumber & letter & switch2, True)(0))
                            switch2 = switch2 + 1
                        Next
                    End If
                End If
                ' The second diagonal runs from B5 up to O1, also through N3.
                If (Me.Controls.Find("rtbCard" & cardNumber & "B5", True)(0).BackColor = Color.DodgerBlue And
                       Me.Controls.Find("rtbCard" & cardNumber & "I4", True)(0).BackColor = Color.DodgerBlue And
                       Me.Controls.Find("rtbCard" & cardNumber & "N3", True)(0).BackColor = Color.DodgerBlue And
                       Me.Controls.Find("rtbCard" & cardNumber & "G2", True)(0).BackColor = Color.DodgerBlue And
                       Me.Controls.Find("rtbCard" & cardNumber & "O1", True)(0).BackColor = Color.DodgerBlue) Then
                    'do not
                Else
                    If (Me.Controls.Find("rtbCard" & cardNumber & "B5", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & cardNumber & "B5", True)(0).BackColor = Color.DodgerBlue) And
                    (Me.Controls.Find("rtbCard" & cardNumber & "I4", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & cardNumber & "I4", True)(0).BackColor = Color.DodgerBlue) And
                    (Me.Controls.Find("rtbCard" & cardNumber & "N3", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & cardNumber & "N3", True)(0).BackColor = Color.DodgerBlue) And
                    (Me.Controls.Find("rtbCard" & cardNumber & "G2", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & cardNumber & "G2", True)(0).BackColor = Color.DodgerBlue) And
                    (Me.Controls.Find("rtbCard" & cardNumber & "O1", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & cardNumber & "O1", True)(0).BackColor = Color.DodgerBlue) Then
                        columnCnt = columnCnt + 1
                        ' Counting down from 5 pairs the letters with rows 5, 4, 3, 2 and 1,
                        ' giving B5, I4, N3, G2, O1 for the same letter order.
                        switch2 = 5
                        For Each letter As String In bingoArr
                            diagonalswitch.Add(Me.Controls.Find("rtbCard" & cardNumber & letter & switch2, True)(0))
                            switch2 = switch2 - 1
                        Next
                    End If
                End If
                'letter J1 +1
                If flagCorner = True And switch = 1 Then
                    ' Painting the corners DodgerBlue matters for later calls: once all four are
                    ' DodgerBlue, the corner test at the top leaves flagCorner False, and this
                    ' card pays no further four-plus-one pattern unless a corner is recoloured
                    ' elsewhere.
                    Me.Controls.Find("rtbCard" & cardNumber & "B1", True)(0).BackColor = Color.DodgerBlue
                    Me.Controls.Find("rtbCard" & cardNumber & "B5", True)(0).BackColor = Color.DodgerBlue
                    Me.Controls.Find("rtbCard" & cardNumber & "O1", True)(0).BackColor = Color.DodgerBlue
                    Me.Controls.Find("rtbCard" & cardNumber & "O5", True)(0).BackColor = Color.DodgerBlue
                    Dim square As RichTextBox
                    ' For Each casts each stored control to RichTextBox, so every square found
                    ' under an rtbCard name must be a RichTextBox or the cast throws.
                    For Each square In listbreak
                        square.BackColor = Color.DodgerBlue
                        ' Giving N3 the same ForeColor as its new BackColor makes its text blend
                        ' into the background, while every other painted square keeps its text
                        ' colour. Contains only matches the N3 squares, because the other names
                        ' end in a different letter and digit.
                        If square.Name.Contains("N3") Then
                            square.ForeColor = Color.DodgerBlue
                        End If
                    Next
                    ' flagJackpot is only ever set True in this method, never cleared, so it stays
                    ' True after any card pays until other code resets it.
                    flagJackpot = True
                End If
                'j1+row
                If flagCorner = True And rowSwitch = 1 Then
                    ' The row step runs independently of the column step. A card with exactly one
                    ' qualifying column and one qualifying row gets both painted, and the corners
                    ' are simply set DodgerBlue again.
                    Me.Controls.Find("rtbCard" & cardNumber & "B1", True)(0).BackColor = Color.DodgerBlue
                    Me.Controls.Find("rtbCard" & cardNumber & "B5", True)(0).BackColor = Color.DodgerBlue
                    Me.Controls.Find("rtbCard" & cardNumber & "O1", True)(0).BackColor = Color.DodgerBlue
                    Me.Controls.Find("rtbCard" & cardNumber & "O5", True)(0).BackColor = Color.DodgerBlue
                    Dim square As RichTextBox
                    ' listSwitch was filled before any painting, so the column step's repainting
                    ' of corners and column squares does not change which row squares are painted
                    ' here.
                    For Each square In listSwitch
                        square.BackColor = Color.DodgerBlue
                        If square.Name.Contains("N3") Then
                            square.ForeColor = Color.DodgerBlue
                        End If
                    Next
                    ' Setting flagJackpot again has no further effect when the column step has
                    ' already set it for this card.
                    flagJackpot = True
                End If
                'j1+diagonal
                If flagCorner = True And columnCnt = 1 Then
                    ' The diagonal step follows the same pattern. Each diagonal already passes
                    ' through two corners, B1 and O5 or B5 and O1, so those squares are painted
                    ' either way.
                    Me.Controls.Find("rtbCard" & cardNumber & "B1", True)(0).BackColor = Color.DodgerBlue
                    Me.Controls.Find("rtbCard" & cardNumber & "B5", True)(0).BackColor = Color.DodgerBlue
                    Me.Controls.Find("rtbCard" & cardNumber & "O1", True)(0).BackColor = Color.DodgerBlue
                    Me.Controls.Find("rtbCard" & cardNumber & "O5", True)(0).BackColor = Color.DodgerBlue
                    Dim square As RichTextBox
                    ' diagonalswitch holds exactly five squares here, because columnCnt is 1 only
                    ' when a single diagonal qualified.
                    For Each square In diagonalswitch
                        square.BackColor = Color.DodgerBlue
                        If square.Name.Contains("N3") Then
                            square.ForeColor = Color.DodgerBlue
                        End If
                    Next
                    ' After this step the loop moves on to the next card number and runs the same
                    ' tests, so several cards can be painted in one call.
                    flagJackpot = True
                End If
            End If
        Next
    End Sub
End Class
