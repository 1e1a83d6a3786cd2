Partial Public Class Form1
    Inherits Form

    'Checks for a bingo and a jackpot

    'Checking int array
    'String array 

    '---Special Bingos--------------------------------------

    'Two Corners
    '-Checks the array for various positions when piece is called
    '-If two pieces matches 2 it will add the positions from strTwo (im lazy)
    Private Sub twoCornersGame(ByVal rtb As RichTextBox)

        'Loop that checks through array to see if a piece is selected
        'If a piece is selected it will add the selected piece to an arraylist
        'Increments for inputs found
        For i = 1 To 10 Step 1
            ' The card number sits right before the letter, so rtbCard1B1 and rtbCard10B1 never
            ' match each other. One call adds at most 1 to one card.
            If rtb.Name.Equals("rtbCard" & i & "B1") Then
                ' The count is per card, not per square, so calling the same corner twice adds 2.
                arrInt(i) = arrInt(i) + 1
                strTwo.Add(rtb.Name)
            End If

            If rtb.Name.Equals("rtbCard" & i & "B5") Then
                arrInt(i) = arrInt(i) + 1
                strTwo.Add(rtb.Name)
            End If

            If rtb.Name.Equals("rtbCard" & i & "O1") Then
                arrInt(i) = arrInt(i) + 1
                strTwo.Add(rtb.Name)
            End If

            If rtb.Name.Equals("rtbCard" & i & "O5") Then
                arrInt(i) = arrInt(i) + 1
                strTwo.Add(rtb.Name)
            End If
        Next

        'Loop that searches through the array. If a position is in the array once 
        'The array cards is decremented. If a list of inputs fit the sum then the buttons will event
        'will fire
        For i = 1 To 10 Step 1
            'Check array for pieces selected
            If arrInt(i) = 2 Then
                ' After a win the count goes back to 1, not 0. A card at 2 drops to 1, so the next
                ' corner called on it makes 2 again and wins again, and only that new corner is
                ' painted because the list was just cleared.
                For Each NameOfControl As String In strTwo
                    If NameOfControl <> "rtbCard" & i & NameOfControl.Substring(NameOfControl.Length - 2) Then Continue For
                    Dim b As Control() = Me.Controls.Find(NameOfControl, True)
                    ' Find searches nested controls too, and indexing (0) throws if no control has
                    ' this name. The list holds names from every card, and only those of card i
                    ' are painted.
                    b(0).BackColor = Color.DodgerBlue
                Next

                'Bingo flag to true
                flagBingo = True

                'Clear List
                strTwo.Clear()

                'Clear Array Position
                arrInt(i) = 1
            End If
        Next
    End Sub

    ''' <summary>
    ''' Same steps as twoCornersGame but raises flagJackpot. Both use the same arrInt and strTwo, so
    ''' running both for one called square counts it twice.
    ''' </summary>
    Private Sub twoCornersGameJackpot(ByVal rtb As RichTextBox)

        'Loop that checks through array to see if a piece is selected
        'If a piece is selected it will add the selected piece to an arraylist
        'Increments for inputs found
        For i = 1 To 10 Step 1
            If rtb.Name.Equals("rtbCard" & i & "B1") Then
                arrInt(i) = arrInt(i) + 1
                strTwo.Add(rtb.Name)
            End If

            If rtb.Name.Equals("rtbCard" & i & "B5") Then
                arrInt(i) = arrInt(i) + 1
                strTwo.Add(rtb.Name)
            End If

            If rtb.Name.Equals("rtbCard" & i & "O1") Then
                arrInt(i) = arrInt(i) + 1
                strTwo.Add(rtb.Name)
            End If

            If rtb.Name.Equals("rtbCard" & i & "O5") Then
                arrInt(i) = arrInt(i) + 1
                strTwo.Add(rtb.Name)
            End If
        Next

        'Loop that searches through the array. If a position is in the array once 
        'The array cards is decremented. If a list of inputs fit the sum then the buttons will event
        'will fire
        For i = 1 To 10 Step 1
            'Check array for pieces selected
            If arrInt(i) = 2 Then
                For Each NameOfControl As String In strTwo
                    If NameOfControl <> "rtbCard" & i & NameOfControl.Substring(NameOfControl.Length - 2) Then Continue For
                    Dim b As Control() = Me.Controls.Find(NameOfControl, True)
                    b(0).BackColor = Color.DodgerBlue
                Next

                'Jackpot flag to true
                flagJackpot = True

                'Clear List
                strTwo.Clear()

                'Clear Array Position
                arrInt(i) = 1
            End If
        Next
    End Sub

    'Three Corners
    '-Checks the array for various positions when piece is called
    '-If three pieces match 3 it will add the positions from strThree (im lazy)
    Private Sub threeCornersGame(ByVal rtb As RichTextBox)

        'Loop that checks through array to see if a piece is selected
        'If a piece is selected it will add the selected piece to an arraylist
        'Increments for inputs found
        For i = 1 To 10 Step 1
            If rtb.Name.Equals("rtbCard" & i & "B1") Then
                arrInt(i) = arrInt(i) + 1
                strThree.Add(rtb.Name)
            End If

            If rtb.Name.Equals("rtbCard" & i & "B5") Then
                arrInt(i) = arrInt(i) + 1
                strThree.Add(rtb.Name)
            End If

            If rtb.Name.Equals("rtbCard" & i & "O1") Then
                arrInt(i) = arrInt(i) + 1
                strThree.Add(rtb.Name)
            End If

            If rtb.Name.Equals("rtbCard" & i & "O5") Then
                arrInt(i) = arrInt(i) + 1
                strThree.Add(rtb.Name)
            End If
        Next

        'Loop that searches through the array. If a position is in the array once 
        'The array cards is decremented. If a list of inputs fit the sum then the buttons will event
        'will fire
        For i = 1 To 10 Step 1
            'Check array for pieces selected
            If arrInt(i) = 3 Then
                ' The count goes back to 2 instead. A card at 3 drops to 2, so a fourth corner
                ' makes 3 and fires again.
                For Each NameOfControl As String In strThree
                    If NameOfControl <> "rtbCard" & i & NameOfControl.Substring(NameOfControl.Length - 2) Then Continue For
                    Dim b As Control() = Me.Controls.Find(NameOfControl, True)
                    b(0).BackColor = Color.DodgerBlue
                Next

                'Bingo flag to true
                flagBingo = True

                'Clear Array
                strThree.Clear()

                'Clear Array Position
                arrInt(i) = 2
            End If
        Next
    End Sub

    ''' <summary>
    ''' Same steps as threeCornersGame but raises flagJackpot, sharing arrInt and strThree with it.
    ''' </summary>
    Private Sub threeCornersGameJackpot(ByVal rtb As RichTextBox)

        'Loop that checks through array to see if a piece is selected
        'If a piece is selected it will add the selected piece to an arraylist
        'Increments for inputs found
        For i = 1 To 10 Step 1
            If rtb.Name.Equals("rtbCard" & i & "B1") Then
                arrInt(i) = arrInt(i) + 1
                strThree.Add(rtb.Name)
            End If

            If rtb.Name.Equals("rtbCard" & i & "B5") Then
                arrInt(i) = arrInt(i) + 1
                strThree.Add(rtb.Name)
            End If

            If rtb.Name.Equals("rtbCard" & i & "O1") Then
                arrInt(i) = arrInt(i) + 1
                strThree.Add(rtb.Name)
            End If

            If rtb.Name.Equals("rtbCard" & i & "O5") Then
                arrInt(i) = arrInt(i) + 1
                strThree.Add(rtb.Name)
            End If
        Next

        'Loop that searches through the array. If a position is in the array once 
        'The array cards is decremented. If a list of inputs fit the sum then the buttons will event
        'will fire
        For i = 1 To 10 Step 1
            'Check array for pieces selected
            If arrInt(i) = 3 Then
                For Each NameOfControl As String In strThree
                    If NameOfControl <> "rtbCard" & i & NameOfControl.Substring(NameOfControl.Length - 2) Then Continue For
                    Dim b As Control() = Me.Controls.Find(NameOfControl, True)
                    b(0).BackColor = Color.DodgerBlue
                Next

                'Jackpot flag to true
                flagJackpot = True

                'Clear Array
                strThree.Clear()

                'Clear Array Position
                arrInt(i) = 2
            End If
        Next
    End Sub

    'Four Corners 
    Private Sub fourCornersGame(ByVal rtb As RichTextBox)

        'Loop that checks through array to see if a piece is selected
        'Increments for inputs found
        For i = 1 To 10 Step 1
            '--Four Corners------------------------
            If rtb.Name.Equals("rtbCard" & i & "B1") Then
                arrInt(i) = arrInt(i) + 1
            End If

            If rtb.Name.Equals("rtbCard" & i & "B5") Then
                arrInt(i) = arrInt(i) + 1
            End If

            If rtb.Name.Equals("rtbCard" & i & "O1") Then
                arrInt(i) = arrInt(i) + 1
            End If

            If rtb.Name.Equals("rtbCard" & i & "O5") Then
                arrInt(i) = arrInt(i) + 1
            End If
        Next

        For i = 1 To 10 Step 1
            ' The count goes back to 0 here, so a card needs four more corner calls to win again.
            If arrInt(i) = 4 Then
                ' Each Find indexes (0) and throws if the named control does not exist.
                Dim B1 As Control = Me.Controls.Find("rtbCard" & i & "B1", True)(0)
                Dim B5 As Control = Me.Controls.Find("rtbCard" & i & "B5", True)(0)
                Dim O1 As Control = Me.Controls.Find("rtbCard" & i & "O1", True)(0)
                Dim O5 As Control = Me.Controls.Find("rtbCard" & i & "O5", True)(0)

                B1.BackColor = Color.DodgerBlue
                ' DodgerBlue is also the colour the diagonal check reads as already won.
                B5.BackColor = Color.DodgerBlue
                O1.BackColor = Color.DodgerBlue
                O5.BackColor = Color.DodgerBlue

                flagBingo = True

                'Clear Array Position
                arrInt(i) = 0
            End If
        Next
    End Sub

    ''' <summary>
    ''' Same steps as fourCornersGame but raises flagJackpot, sharing arrInt with it.
    ''' </summary>
    Private Sub fourCornersGameJackpot(ByVal rtb As RichTextBox)

        'Loop that checks through array to see if a piece is selected
        'Increments for inputs found
        For i = 1 To 10 Step 1
            '--Four Corners------------------------
            If rtb.Name.Equals("rtbCard" & i & "B1") Then
                arrInt(i) = arrInt(i) + 1
            End If

            If rtb.Name.Equals("rtbCard" & i & "B5") Then
                arrInt(i) = arrInt(i) + 1
            End If

            If rtb.Name.Equals("rtbCard" & i & "O1") Then
                arrInt(i) = arrInt(i) + 1
            End If

            If rtb.Name.Equals("rtbCard" & i & "O5") Then
                arrInt(i) = arrInt(i) + 1
            End If
        Next

        For i = 1 To 10 Step 1
            If arrInt(i) = 4 Then
                Dim B1 As Control = Me.Controls.Find("rtbCard" & i & "B1", True)(0)
                Dim B5 As Control = Me.Controls.Find("rtbCard" & i & "B5", True)(0)
                Dim O1 As Control = Me.Controls.Find("rtbCard" & i & "O1", True)(0)
                Dim O5 As Control = Me.Controls.Find("rtbCard" & i & "O5", True)(0)

                B1.BackColor = Color.DodgerBlue
                B5.BackColor = Color.DodgerBlue
                O1.BackColor = Color.DodgerBlue
                O5.BackColor = Color.DodgerBlue

                flagJackpot = True

                'Clear Array Position
                arrInt(i) = 0
            End If
        Next
    End Sub

    ''' <summary>
    ''' Takes no square and checks both diagonals of every card by colour alone. VB And and Or
    ''' evaluate both sides, so all five squares are looked up on each pass, and a missing control
    ''' throws even when an earlier square already fails.
    ''' </summary>
    Private Sub OneDiagonalLineJackpot()
        ' Colours are compared with =, which for Color also compares whether the value is a named
        ' colour. A square painted with Color.FromArgb(255, 0, 0) would therefore not match
        ' Color.Red.
        For i = 1 To 10 Step 1

            'Check the top down diagonal line jackpot
            If (Me.Controls.Find("rtbCard" & i & "B1", True)(0).BackColor = Color.DodgerBlue _
                And Me.Controls.Find("rtbCard" & i & "I2", True)(0).BackColor = Color.DodgerBlue _
                And Me.Controls.Find("rtbCard" & i & "N3", True)(0).BackColor = Color.DodgerBlue _
                And Me.Controls.Find("rtbCard" & i & "G4", True)(0).BackColor = Color.DodgerBlue _
                And Me.Controls.Find("rtbCard" & i & "O5", True)(0).BackColor = Color.DodgerBlue) Then

            ElseIf (Me.Controls.Find("rtbCard" & i & "B1", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & i & "B1", True)(0).BackColor = Color.DodgerBlue) _
                And (Me.Controls.Find("rtbCard" & i & "I2", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & i & "I2", True)(0).BackColor = Color.DodgerBlue) _
                And (Me.Controls.Find("rtbCard" & i & "N3", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & i & "N3", True)(0).BackColor = Color.DodgerBlue) _
                And (Me.Controls.Find("rtbCard" & i & "G4", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & i & "G4", True)(0).BackColor = Color.DodgerBlue) _
                And (Me.Controls.Find("rtbCard" & i & "O5", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & i & "O5", True)(0).BackColor = Color.DodgerBlue) Then

                ' Reached only when all five squares are Red or DodgerBlue and at least one is not
                ' yet DodgerBlue. A line that is already fully blue takes the empty branch above,
                ' so its jackpot is not raised again.
                Me.Controls.Find("rtbCard" & i & "B1", True)(0).BackColor = Color.DodgerBlue
                Me.Controls.Find("rtbCard" & i & "I2", True)(0).BackColor = Color.DodgerBlue
                Me.Controls.Find("rtbCard" & i & "N3", True)(0).BackColor = Color.DodgerBlue
                ' Setting N3's text colour to its background colour makes its text blend in.
                Me.Controls.Find("rtbCard" & i & "N3", True)(0).ForeColor = Color.DodgerBlue
                Me.Controls.Find("rtbCard" & i & "G4", True)(0).BackColor = Color.DodgerBlue
                Me.Controls.Find("rtbCard" & i & "O5", True)(0).BackColor = Color.DodgerBlue

                flagJackpot = True
            End If

            'Check the bottom up diagonal line jackpot
            If (Me.Controls.Find("rtbCard" & i & "O1", True)(0).BackColor = Color.DodgerBlue _
                And Me.Controls.Find("rtbCard" & i & "G2", True)(0).BackColor = Color.DodgerBlue _
                And Me.Controls.Find("rtbCard" & i & "N3", True)(0).BackColor = Color.DodgerBlue _
                And Me.Controls.Find("rtbCard" & i & "I4", True)(0).BackColor = Color.DodgerBlue _
                And Me.Controls.Find("rtbCard" & i & "B5", True)(0).BackColor = Color.DodgerBlue) Then

            ElseIf (Me.Controls.Find("rtbCard" & i & "O1", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & i & "O1", True)(0).BackColor = Color.DodgerBlue) _
                And (Me.Controls.Find("rtbCard" & i & "G2", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & i & "G2", True)(0).BackColor = Color.DodgerBlue) _
                And (Me.Controls.Find("rtbCard" & i & "N3", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & i & "N3", True)(0).BackColor = Color.DodgerBlue) _
                And (Me.Controls.Find("rtbCard" & i & "I4", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & i & "I4", True)(0).BackColor = Color.DodgerBlue) _
                And (Me.Controls.Find("rtbCard" & i & "B5", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & i & "B5", True)(0).BackColor = Color.DodgerBlue) Then

                ' This diagonal is checked on its own. N3 is shared, so if the first diagonal
                ' already turned it blue, it still counts here.
                Me.Controls.Find("rtbCard" & i & "O1", True)(0).BackColor = Color.DodgerBlue
                Me.Controls.Find("rtbCard" & i & "G2", True)(0).BackColor = Color.DodgerBlue
                Me.Controls.Find("rtbCard" & i & "N3", True)(0).BackColor = Color.DodgerBlue
                Me.Controls.Find("rtbCard" & i & "N3", True)(0).ForeColor = Color.DodgerBlue
                Me.Controls.Find("rtbCard" & i & "I4", True)(0).BackColor = Color.DodgerBlue
                Me.Controls.Find("rtbCard" & i & "B5", True)(0).BackColor = Color.DodgerBlue

                flagJackpot = True
            End If
        Next
    End Sub


End Class
