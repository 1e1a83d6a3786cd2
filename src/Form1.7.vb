Partial Public Class Form1
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' This fills card 2's boxes, choosing the column by the letter in the control name. Each
    ''' strCard2 list holds the values already used, so no number repeats within a column. The
    ''' column ranges do not overlap, so none repeat across columns either. Only direct children of
    ''' the form are visited, because Me.Controls does not look inside containers. The lists are
    ''' emptied first, so each Do loop draws from its full 15-number range on every fill. For
    ''' example, the fifth pick in a column with four values used succeeds on each try with chance
    ''' 11 in 15.
    ''' </summary>
    Private Sub PopulateRandomNumberOnCard2()
        ' A refill starts from empty lists, so every draw below can still find an unused number.
        strCard2B.Clear()
        strCard2I.Clear()
        strCard2N.Clear()
        strCard2G.Clear()
        strCard2O.Clear()
        'declare variables B-I-N-G-O
        Dim intRandomNumberB As Integer
        Dim intRandomNumberI As Integer
        Dim intRandomNumberN As Integer
        Dim intRandomNumberG As Integer
        Dim intRandomNumberO As Integer

        'loop through each control
        For Each ctlBoxes As Control In Me.Controls
            'check if the control is a 'RichTextBox'
            If TypeOf ctlBoxes Is RichTextBox Then
                'check if rtbCard2B is matching
                If ctlBoxes.Name.Contains("rtbCard2B") Then
                    'loop and generate random nymbers
                    Do
                        'use next to generate random numbers
                        intRandomNumberB = random.Next(1, 16)
                        'check if random number genarate already exist in list
                        If Not strCard2B.Contains(intRandomNumberB) Then
                            'if number doesn't exist already, add number in list and assign random number to the target control
                            strCard2B.Add(intRandomNumberB)
                            'add 0 in front of numbers below 10
                            If intRandomNumberB < 10 Then
                                ' Only column B can draw below 10, since Next(1, 16) gives 1 to
                                ' 15. Padding keeps every square two characters wide, which
                                ' TextChanged and Leave rely on. A draw of 7 becomes "07", while
                                ' 12 stays "12".
                                ctlBoxes.Text = "0" & intRandomNumberB
                            Else
                                ' Values 10 to 15 are already two characters. Assigning an Integer
                                ' to Text relies on VB's implicit conversion to String.
                                ctlBoxes.Text = intRandomNumberB
                            End If
                            'exit loop
                            Exit Do
                        End If
                    Loop
                End If

                If ctlBoxes.Name.Contains("rtbCard2I") Then
                    Do
                        ' The upper bound of Next is exclusive, so this gives 16 to 30. Every
                        ' value is two digits, so no padding is needed.
                        intRandomNumberI = random.Next(16, 31)
                        If Not strCard2I.Contains(intRandomNumberI) Then
                            strCard2I.Add(intRandomNumberI)
                            ctlBoxes.Text = intRandomNumberI
                            Exit Do
                        End If
                    Loop
                End If

                If ctlBoxes.Name.Contains("rtbCard2N") Then
                    ' N3 is the free centre square and gets no number, so column N draws only four
                    ' values from 31 to 45.
                    If Not ctlBoxes.Name.Contains("rtbCard2N3") Then
                        Do
                            intRandomNumberN = random.Next(31, 46)
                            If Not strCard2N.Contains(intRandomNumberN) Then
                                strCard2N.Add(intRandomNumberN)
                                ctlBoxes.Text = intRandomNumberN
                                Exit Do
                            End If
                        Loop
                    End If
                End If

                If ctlBoxes.Name.Contains("rtbCard2G") Then
                    Do
                        ' This gives 46 to 60, one 15-number block per column.
                        intRandomNumberG = random.Next(46, 61)
                        If Not strCard2G.Contains(intRandomNumberG) Then
                            strCard2G.Add(intRandomNumberG)
                            ctlBoxes.Text = intRandomNumberG
                            Exit Do
                        End If
                    Loop
                End If

                If ctlBoxes.Name.Contains("rtbCard2O") Then
                    Do
                        ' This gives 61 to 75, the last 15-number block.
                        intRandomNumberO = random.Next(61, 76)
                        If Not strCard2O.Contains(intRandomNumberO) Then
                            strCard2O.Add(intRandomNumberO)
                            ctlBoxes.Text = intRandomNumberO
                            Exit Do
                        End If
                    Loop
                End If
            End If
        Next

    End Sub

    ''' <summary>
    ''' This is the same fill as card 2, using the strCard3 lists and the rtbCard3 boxes. Each
    ''' column list needs an unused value left in its 15-number range, or its Do loop never exits.
    ''' </summary>
    Private Sub PopulateRandomNumberOnCard3()
        ' A refill starts from empty lists, so every draw below can still find an unused number.
        strCard3B.Clear()
        strCard3I.Clear()
        strCard3N.Clear()
        strCard3G.Clear()
        strCard3O.Clear()
        'declare variables B-I-N-G-O
        Dim intRandomNumberB As Integer
        Dim intRandomNumberI As Integer
        Dim intRandomNumberN As Integer
        Dim intRandomNumberG As Integer
        Dim intRandomNumberO As Integer

        'loop through each control
        For Each ctlBoxes As Control In Me.Controls
            'check if the control is a 'RichTextBox'
            If TypeOf ctlBoxes Is RichTextBox Then
                'check if rtbCard3B is matching
                If ctlBoxes.Name.Contains("rtbCard3B") Then
                    'loop and generate random nymbers
                    Do
                        'use next to generate random numbers
                        intRandomNumberB = random.Next(1, 16)
                        'check if random number genarate already exist in list
                        If Not strCard3B.Contains(intRandomNumberB) Then
                            'if number doesn't exist already, add number in list and assign random number to the target control
                            strCard3B.Add(intRandomNumberB)
                            'add 0 in front of numbers below 10
                            If intRandomNumberB < 10 Then
                                ' B is the only column that can draw 1 to 9, so only it is padded;
                                ' 4 becomes "04".
                                ctlBoxes.Text = "0" & intRandomNumberB
                            Else
                                ctlBoxes.Text = intRandomNumberB
                            End If
                            'exit loop
                            Exit Do
                        End If
                    Loop
                End If

                If ctlBoxes.Name.Contains("rtbCard3I") Then
                    Do
                        intRandomNumberI = random.Next(16, 31)
                        If Not strCard3I.Contains(intRandomNumberI) Then
                            strCard3I.Add(intRandomNumberI)
                            ctlBoxes.Text = intRandomNumberI
                            Exit Do
                        End If
                    Loop
                End If

                If ctlBoxes.Name.Contains("rtbCard3N") Then
                    ' The centre square stays free, so column N fills four boxes.
                    If Not ctlBoxes.Name.Contains("rtbCard3N3") Then
                        Do
                            intRandomNumberN = random.Next(31, 46)
                            If Not strCard3N.Contains(intRandomNumberN) Then
                                strCard3N.Add(intRandomNumberN)
                                ctlBoxes.Text = intRandomNumberN
                                Exit Do
                            End If
                        Loop
                    End If
                End If

                If ctlBoxes.Name.Contains("rtbCard3G") Then
                    Do
                        intRandomNumberG = random.Next(46, 61)
                        If Not strCard3G.Contains(intRandomNumberG) Then
                            strCard3G.Add(intRandomNumberG)
                            ctlBoxes.Text = intRandomNumberG
                            Exit Do
                        End If
                    Loop
                End If

                If ctlBoxes.Name.Contains("rtbCard3O") Then
                    Do
                        intRandomNumberO = random.Next(61, 76)
                        If Not strCard3O.Contains(intRandomNumberO) Then
                            strCard3O.Add(intRandomNumberO)
                            ctlBoxes.Text = intRandomNumberO
                            Exit Do
                        End If
                    Loop
                End If
            End If
        Next

    End Sub

    ''' <summary>
    ''' This is the same fill as card 2, using the strCard4 lists and the rtbCard4 boxes. The ranges
    ''' are 1-15, 16-30, 31-45, 46-60 and 61-75.
    ''' </summary>
    Private Sub PopulateRandomNumberOnCard4()
        ' A refill starts from empty lists, so every draw below can still find an unused number.
        strCard4B.Clear()
        strCard4I.Clear()
        strCard4N.Clear()
        strCard4G.Clear()
        strCard4O.Clear()
        'declare variables B-I-N-G-O
        Dim intRandomNumberB As Integer
        Dim intRandomNumberI As Integer
        Dim intRandomNumberN As Integer
        Dim intRandomNumberG As Integer
        Dim intRandomNumberO As Integer

        'loop through each control
        For Each ctlBoxes As Control In Me.Controls
            'check if the control is a 'RichTextBox'
            If TypeOf ctlBoxes Is RichTextBox Then
                'check if rtbCard4B is matching
                If ctlBoxes.Name.Contains("rtbCard4B") Then
                    'loop and generate random nymbers
                    Do
                        'use next to generate random numbers
                        intRandomNumberB = random.Next(1, 16)
                        'check if random number genarate already exist in list
                        If Not strCard4B.Contains(intRandomNumberB) Then
                            'if number doesn't exist already, add number in list and assign random number to the target control
                            strCard4B.Add(intRandomNumberB)
                            'add 0 in front of numbers below 10
                            If intRandomNumberB < 10 Then
                                ' Padding keeps B values two characters wide, matching the length
                                ' test used when editing.
                                ctlBoxes.Text = "0" & intRandomNumberB
                            Else
                                ctlBoxes.Text = intRandomNumberB
                            End If
                            'exit loop
                            Exit Do
                        End If
                    Loop
                End If

                If ctlBoxes.Name.Contains("rtbCard4I") Then
                    Do
                        intRandomNumberI = random.Next(16, 31)
                        If Not strCard4I.Contains(intRandomNumberI) Then
                            strCard4I.Add(intRandomNumberI)
                            ctlBoxes.Text = intRandomNumberI
                            Exit Do
                        End If
                    Loop
                End If

                If ctlBoxes.Name.Contains("rtbCard4N") Then
                    ' The centre square stays free, so column N fills four boxes.
                    If Not ctlBoxes.Name.Contains("rtbCard4N3") Then
                        Do
                            intRandomNumberN = random.Next(31, 46)
                            If Not strCard4N.Contains(intRandomNumberN) Then
                                strCard4N.Add(intRandomNumberN)
                                ctlBoxes.Text = intRandomNumberN
                                Exit Do
                            End If
                        Loop
                    End If
                End If

                If ctlBoxes.Name.Contains("rtbCard4G") Then
                    Do
                        intRandomNumberG = random.Next(46, 61)
                        If Not strCard4G.Contains(intRandomNumberG) Then
                            strCard4G.Add(intRandomNumberG)
                            ctlBoxes.Text = intRandomNumberG
                            Exit Do
                        End If
                    Loop
                End If

                If ctlBoxes.Name.Contains("rtbCard4O") Then
                    Do
                        intRandomNumberO = random.Next(61, 76)
                        If Not strCard4O.Contains(intRandomNumberO) Then
                            strCard4O.Add(intRandomNumberO)
                            ctlBoxes.Text = intRandomNumberO
                            Exit Do
                        End If
                    Loop
                End If
            End If
        Next

    End Sub

    ''' <summary>
    ''' This is the same fill as card 2, using the strCard5 lists and the rtbCard5 boxes. No value
    ''' repeats within a column while its list holds this card's values.
    ''' </summary>
    Private Sub PopulateRandomNumberOnCard5()
        ' A refill starts from empty lists, so every draw below can still find an unused number.
        strCard5B.Clear()
        strCard5I.Clear()
        strCard5N.Clear()
        strCard5G.Clear()
        strCard5O.Clear()
        'declare variables B-I-N-G-O
        Dim intRandomNumberB As Integer
        Dim intRandomNumberI As Integer
        Dim intRandomNumberN As Integer
        Dim intRandomNumberG As Integer
        Dim intRandomNumberO As Integer

        'loop through each control
        For Each ctlBoxes As Control In Me.Controls
            'check if the control is a 'RichTextBox'
            If TypeOf ctlBoxes Is RichTextBox Then
                'check if rtbCard5B is matching
                If ctlBoxes.Name.Contains("rtbCard5B") Then
                    'loop and generate random nymbers
                    Do
                        'use next to generate random numbers
                        intRandomNumberB = random.Next(1, 16)
                        'check if random number genarate already exist in list
                        If Not strCard5B.Contains(intRandomNumberB) Then
                            'if number doesn't exist already, add number in list and assign random number to the target control
                            strCard5B.Add(intRandomNumberB)
                            'add 0 in front of numbers below 10
                            If intRandomNumberB < 10 Then
                                ' Padding keeps B values two characters wide, matching the length
                                ' test used when editing.
                                ctlBoxes.Text = "0" & intRandomNumberB
                            Else
                                ctlBoxes.Text = intRandomNumberB
                            End If
                            'exit loop
                            Exit Do
                        End If
                    Loop
                End If

                If ctlBoxes.Name.Contains("rtbCard5I") Then
                    Do
                        intRandomNumberI = random.Next(16, 31)
                        If Not strCard5I.Contains(intRandomNumberI) Then
                            strCard5I.Add(intRandomNumberI)
                            ctlBoxes.Text = intRandomNumberI
                            Exit Do
                        End If
                    Loop
                End If

                If ctlBoxes.Name.Contains("rtbCard5N") Then
                    ' The centre square stays free, so column N fills four boxes.
                    If Not ctlBoxes.Name.Contains("rtbCard5N3") Then
                        Do
                            intRandomNumberN = random.Next(31, 46)
                            If Not strCard5N.Contains(intRandomNumberN) Then
                                strCard5N.Add(intRandomNumberN)
                                ctlBoxes.Text = intRandomNumberN
                                Exit Do
                            End If
                        Loop
                    End If
                End If

                If ctlBoxes.Name.Contains("rtbCard5G") Then
                    Do
                        intRandomNumberG = random.Next(46, 61)
                        If Not strCard5G.Contains(intRandomNumberG) Then
                            strCard5G.Add(intRandomNumberG)
                            ctlBoxes.Text = intRandomNumberG
                            Exit Do
                        End If
                    Loop
                End If

                If ctlBoxes.Name.Contains("rtbCard5O") Then
                    Do
                        intRandomNumberO = random.Next(61, 76)
                        If Not strCard5O.Contains(intRandomNumberO) Then
                            strCard5O.Add(intRandomNumberO)
                            ctlBoxes.Text = intRandomNumberO
                            Exit Do
                        End If
                    Loop
                End If
            End If
        Next

    End Sub

    ''' <summary>
    ''' This is the same fill as card 2, using the strCard6 lists and the rtbCard6 boxes.
    ''' </summary>
    Private Sub PopulateRandomNumberOnCard6()
        ' A refill starts from empty lists, so every draw below can still find an unused number.
        strCard6B.Clear()
        strCard6I.Clear()
        strCard6N.Clear()
        strCard6G.Clear()
        strCard6O.Clear()
        'declare variables B-I-N-G-O
        Dim intRandomNumberB As Integer
        Dim intRandomNumberI As Integer
        Dim intRandomNumberN As Integer
        Dim intRandomNumberG As Integer
        Dim intRandomNumberO As Integer

        'loop through each control
        For Each ctlBoxes As Control In Me.Controls
            'check if the control is a 'RichTextBox'
            If TypeOf ctlBoxes Is RichTextBox Then
                'check if rtbCard6B is matching
                If ctlBoxes.Name.Contains("rtbCard6B") Then
                    'loop and generate random nymbers
                    Do
                        'use next to generate random numbers
                        intRandomNumberB = random.Next(1, 16)
                        'check if random number genarate already exist in list
                        If Not strCard6B.Contains(intRandomNumberB) Then
                            'if number doesn't exist already, add number in list and assign random number to the target control
                            strCard6B.Add(intRandomNumberB)
                            'add 0 in front of numbers below 10
                            If intRandomNumberB < 10 Then
                                ' Padding keeps B values two characters wide, matching the length
                                ' test used when editing.
                                ctlBoxes.Text = "0" & intRandomNumberB
                            Else
                                ctlBoxes.Text = intRandomNumberB
                            End If
                            'exit loop
                            Exit Do
                        End If
                    Loop
                End If

                If ctlBoxes.Name.Contains("rtbCard6I") Then
                    Do
                        intRandomNumberI = random.Next(16, 31)
                        If Not strCard6I.Contains(intRandomNumberI) Then
                            strCard6I.Add(intRandomNumberI)
                            ctlBoxes.Text = intRandomNumberI
                            Exit Do
                        End If
                    Loop
                End If

                If ctlBoxes.Name.Contains("rtbCard6N") Then
                    ' The centre square stays free, so column N fills four boxes.
                    If Not ctlBoxes.Name.Contains("rtbCard6N3") Then
                        Do
                            intRandomNumberN = random.Next(31, 46)
                            If Not strCard6N.Contains(intRandomNumberN) Then
                                strCard6N.Add(intRandomNumberN)
                                ctlBoxes.Text = intRandomNumberN
                                Exit Do
                            End If
                        Loop
                    End If
                End If

                If ctlBoxes.Name.Contains("rtbCard6G") Then
                    Do
                        intRandomNumberG = random.Next(46, 61)
                        If Not strCard6G.Contains(intRandomNumberG) Then
                            strCard6G.Add(intRandomNumberG)
                            ctlBoxes.Text = intRandomNumberG
                            Exit Do
                        End If
                    Loop
                End If

                If ctlBoxes.Name.Contains("rtbCard6O") Then
                    Do
                        intRandomNumberO = random.Next(61, 76)
                        If Not strCard6O.Contains(intRandomNumberO) Then
                            strCard6O.Add(intRandomNumberO)
                            ctlBoxes.Text = intRandomNumberO
                            Exit Do
                        End If
                    Loop
                End If
            End If
        Next

    End Sub

    ''' <summary>
    ''' This is the same fill as card 2, using the strCard7 lists and the rtbCard7 boxes.
    ''' </summary>
    Private Sub PopulateRandomNumberOnCard7()
        ' A refill starts from empty lists, so every draw below can still find an unused number.
        strCard7B.Clear()
        strCard7I.Clear()
        strCard7N.Clear()
        strCard7G.Clear()
        strCard7O.Clear()
        'declare variables B-I-N-G-O
        Dim intRandomNumberB As Integer
        Dim intRandomNumberI As Integer
        Dim intRandomNumberN As Integer
        Dim intRandomNumberG As Integer
        Dim intRandomNumberO As Integer

        'loop through each control
        For Each ctlBoxes As Control In Me.Controls
            'check if the control is a 'RichTextBox'
            If TypeOf ctlBoxes Is RichTextBox Then
                'check if rtbCard7B is matching
                If ctlBoxes.Name.Contains("rtbCard7B") Then
                    'loop and generate random nymbers
                    Do
                        'use next to generate random numbers
                        intRandomNumberB = random.Next(1, 16)
                        'check if random number genarate already exist in list
                        If Not strCard7B.Contains(intRandomNumberB) Then
                            'if number doesn't exist already, add number in list and assign random number to the target control
                            strCard7B.Add(intRandomNumberB)
                            'add 0 in front of numbers below 10
                            If intRandomNumberB < 10 Then
                                ' Padding keeps B values two characters wide, matching the length
                                ' test used when editing.
                                ctlBoxes.Text = "0" & intRandomNumberB
                            Else
                                ctlBoxes.Text = intRandomNumberB
                            End If
                            'exit loop
                            Exit Do
                        End If
                    Loop
                End If

                If ctlBoxes.Name.Contains("rtbCard7I") Then
                    Do
                        intRandomNumberI = random.Next(16, 31)
                        If Not strCard7I.Contains(intRandomNumberI) Then
                            strCard7I.Add(intRandomNumberI)
                            ctlBoxes.Text = intRandomNumberI
                            Exit Do
                        End If
                    Loop
                End If

                If ctlBoxes.Name.Contains("rtbCard7N") Then
                    ' The centre square stays free, so column N fills four boxes.
                    If Not ctlBoxes.Name.Contains("rtbCard7N3") Then
                        Do
                            intRandomNumberN = random.Next(31, 46)
                            If Not strCard7N.Contains(intRandomNumberN) Then
                                strCard7N.Add(intRandomNumberN)
                                ctlBoxes.Text = intRandomNumberN
                                Exit Do
                            End If
                        Loop
                    End If
                End If

                If ctlBoxes.Name.Contains("rtbCard7G") Then
                    Do
                        intRandomNumberG = random.Next(46, 61)
                        If Not strCard7G.Contains(intRandomNumberG) Then
                            strCard7G.Add(intRandomNumberG)
                            ctlBoxes.Text = intRandomNumberG
                            Exit Do
                        End If
                    Loop
                End If

                If ctlBoxes.Name.Contains("rtbCard7O") Then
                    Do
                        intRandomNumberO = random.Next(61, 76)
                        If Not strCard7O.Contains(intRandomNumberO) Then
                            strCard7O.Add(intRandomNumberO)
                            ctlBoxes.Text = intRandomNumberO
                            Exit Do
                        End If
                    Loop
                End If
            End If
        Next

    End Sub

    ''' <summary>
    ''' This is the same fill as card 2, using the strCard8 lists and the rtbCard8 boxes.
    ''' </summary>
    Private Sub PopulateRandomNumberOnCard8()
        ' A refill starts from empty lists, so every draw below can still find an unused number.
        strCard8B.Clear()
        strCard8I.Clear()
        strCard8N.Clear()
        strCard8G.Clear()
        strCard8O.Clear()
        'declare variables B-I-N-G-O
        Dim intRandomNumberB As Integer
        Dim intRandomNumberI As Integer
        Dim intRandomNumberN As Integer
        Dim intRandomNumberG As Integer
        Dim intRandomNumberO As Integer

        'loop through each control
        For Each ctlBoxes As Control In Me.Controls
            'check if the control is a 'RichTextBox'
            If TypeOf ctlBoxes Is RichTextBox Then
                'check if rtbCard8B is matching
                If ctlBoxes.Name.Contains("rtbCard8B") Then
                    'loop and generate random nymbers
                    Do
                        'use next to generate random numbers
                        intRandomNumberB = random.Next(1, 16)
                        'check if random number genarate already exist in list
                        If Not strCard8B.Contains(intRandomNumberB) Then
                            'if number doesn't exist already, add number in list and assign random number to the target control
                            strCard8B.Add(intRandomNumberB)
                            'add 0 in front of numbers below 10
                            If intRandomNumberB < 10 Then
                                ' Padding keeps B values two characters wide, matching the length
                                ' test used when editing.
                                ctlBoxes.Text = "0" & intRandomNumberB
                            Else
                                ctlBoxes.Text = intRandomNumberB
                            End If
                            'exit loop
                            Exit Do
                        End If
                    Loop
                End If

                If ctlBoxes.Name.Contains("rtbCard8I") Then
                    Do
                        intRandomNumberI = random.Next(16, 31)
                        If Not strCard8I.Contains(intRandomNumberI) Then
                            strCard8I.Add(intRandomNumberI)
                            ctlBoxes.Text = intRandomNumberI
                            Exit Do
                        End If
                    Loop
                End If

                If ctlBoxes.Name.Contains("rtbCard8N") Then
                    ' The centre square stays free, so column N fills four boxes.
                    If Not ctlBoxes.Name.Contains("rtbCard8N3") Then
                        Do
                            intRandomNumberN = random.Next(31, 46)
                            If Not strCard8N.Contains(intRandomNumberN) Then
                                strCard8N.Add(intRandomNumberN)
                                ctlBoxes.Text = intRandomNumberN
                                Exit Do
                            End If
                        Loop
                    End If
                End If

                If ctlBoxes.Name.Contains("rtbCard8G") Then
                    Do
                        intRandomNumberG = random.Next(46, 61)
                        If Not strCard8G.Contains(intRandomNumberG) Then
                            strCard8G.Add(intRandomNumberG)
                            ctlBoxes.Text = intRandomNumberG
                            Exit Do
                        End If
                    Loop
                End If

                If ctlBoxes.Name.Contains("rtbCard8O") Then
                    Do
                        intRandomNumberO = random.Next(61, 76)
                        If Not strCard8O.Contains(intRandomNumberO) Then
                            strCard8O.Add(intRandomNumberO)
                            ctlBoxes.Text = intRandomNumberO
                            Exit Do
                        End If
                    Loop
                End If
            End If
        Next

    End Sub

    ''' <summary>
    ''' This is the same fill as card 2, using the strCard9 lists and the rtbCard9 boxes.
    ''' </summary>
    Private Sub PopulateRandomNumberOnCard9()
        ' A refill starts from empty lists, so every draw below can still find an unused number.
        strCard9B.Clear()
        strCard9I.Clear()
        strCard9N.Clear()
        strCard9G.Clear()
        strCard9O.Clear()
        'declare variables B-I-N-G-O
        Dim intRandomNumberB As Integer
        Dim intRandomNumberI As Integer
        Dim intRandomNumberN As Integer
        Dim intRandomNumberG As Integer
        Dim intRandomNumberO As Integer

        'loop through each control
        For Each ctlBoxes As Control In Me.Controls
            'check if the control is a 'RichTextBox'
            If TypeOf ctlBoxes Is RichTextBox Then
                'check if rtbCard9B is matching
                If ctlBoxes.Name.Contains("rtbCard9B") Then
                    'loop and generate random nymbers
                    Do
                        'use next to generate random numbers
                        intRandomNumberB = random.Next(1, 16)
                        'check if random number genarate already exist in list
                        If Not strCard9B.Contains(intRandomNumberB) Then
                            'if number doesn't exist already, add number in list and assign random number to the target control
                            strCard9B.Add(intRandomNumberB)
                            'add 0 in front of numbers below 10
                            If intRandomNumberB < 10 Then
                                ' Padding keeps B values two characters wide, matching the length
                                ' test used when editing.
                                ctlBoxes.Text = "0" & intRandomNumberB
                            Else
                                ctlBoxes.Text = intRandomNumberB
                            End If
                            'exit loop
                            Exit Do
                        End If
                    Loop
                End If

                If ctlBoxes.Name.Contains("rtbCard9I") Then
                    Do
                        intRandomNumberI = random.Next(16, 31)
                        If Not strCard9I.Contains(intRandomNumberI) Then
                            strCard9I.Add(intRandomNumberI)
                            ctlBoxes.Text = intRandomNumberI
                            Exit Do
                        End If
                    Loop
                End If

                If ctlBoxes.Name.Contains("rtbCard9N") Then
                    ' The centre square stays free, so column N fills four boxes.
                    If Not ctlBoxes.Name.Contains("rtbCard9N3") Then
                        Do
                            intRandomNumberN = random.Next(31, 46)
                            If Not strCard9N.Contains(intRandomNumberN) Then
                                strCard9N.Add(intRandomNumberN)
                                ctlBoxes.Text = intRandomNumberN
                                Exit Do
                            End If
                        Loop
                    End If
                End If

                If ctlBoxes.Name.Contains("rtbCard9G") Then
                    Do
                        intRandomNumberG = random.Next(46, 61)
                        If Not strCard9G.Contains(intRandomNumberG) Then
                            strCard9G.Add(intRandomNumberG)
                            ctlBoxes.Text = intRandomNumberG
                            Exit Do
                        End If
                    Loop
                End If

                If ctlBoxes.Name.Contains("rtbCard9O") Then
                    Do
                        intRandomNumberO = random.Next(61, 76)
                        If Not strCard9O.Contains(intRandomNumberO) Then
                            strCard9O.Add(intRandomNumberO)
                            ctlBoxes.Text = intRandomNumberO
                            Exit Do
                        End If
                    Loop
                End If
            End If
        Next

    End Sub

    ''' <summary>
    ''' This is the same fill as card 2, using the strCard10 lists and the rtbCard10 boxes. The
    ''' ranges are 1-15, 16-30, 31-45, 46-60 and 61-75.
    ''' </summary>
    Private Sub PopulateRandomNumberOnCard10()
        ' A refill starts from empty lists, so every draw below can still find an unused number.
        strCard10B.Clear()
        strCard10I.Clear()
        strCard10N.Clear()
        strCard10G.Clear()
        strCard10O.Clear()
        'declare variables B-I-N-G-O
        Dim intRandomNumberB As Integer
        Dim intRandomNumberI As Integer
        Dim intRandomNumberN As Integer
        Dim intRandomNumberG As Integer
        Dim intRandomNumberO As Integer

        'loop through each control
        For Each ctlBoxes As Control In Me.Controls
            'check if the control is a 'RichTextBox'
            If TypeOf ctlBoxes Is RichTextBox Then
                'check if rtbCard10B is matching
                If ctlBoxes.Name.Contains("rtbCard10B") Then
                    'loop and generate random nymbers
                    Do
                        'use next to generate random numbers
                        intRandomNumberB = random.Next(1, 16)
                        'check if random number genarate already exist in list
                        If Not strCard10B.Contains(intRandomNumberB) Then
                            'if number doesn't exist already, add number in list and assign random number to the target control
                            strCard10B.Add(intRandomNumberB)
                            'add 0 in front of numbers below 10
                            If intRandomNumberB < 10 Then
                                ' Padding keeps B values two characters wide, matching the length
                                ' test used when editing.
                                ctlBoxes.Text = "0" & intRandomNumberB
                            Else
                                ctlBoxes.Text = intRandomNumberB
                            End If
                            'exit loop
                            Exit Do
                        End If
                    Loop
                End If

                If ctlBoxes.Name.Contains("rtbCard10I") Then
                    Do
                        intRandomNumberI = random.Next(16, 31)
                        If Not strCard10I.Contains(intRandomNumberI) Then
                            strCard10I.Add(intRandomNumberI)
                            ctlBoxes.Text = intRandomNumberI
                            Exit Do
                        End If
                    Loop
                End If

                If ctlBoxes.Name.Contains("rtbCard10N") Then
                    ' The centre square stays free, so column N fills four boxes.
                    If Not ctlBoxes.Name.Contains("rtbCard10N3") Then
                        Do
                            intRandomNumberN = random.Next(31, 46)
                            If Not strCard10N.Contains(intRandomNumberN) Then
                                strCard10N.Add(intRandomNumberN)
                                ctlBoxes.Text = intRandomNumberN
                                Exit Do
                            End If
                        Loop
                    End If
                End If

                If ctlBoxes.Name.Contains("rtbCard10G") Then
                    Do
                        intRandomNumberG = random.Next(46, 61)
                        If Not strCard10G.Contains(intRandomNumberG) Then
                            strCard10G.Add(intRandomNumberG)
                            ctlBoxes.Text = intRandomNumberG
                            Exit Do
                        End If
                    Loop
                End If

                If ctlBoxes.Name.Contains("rtbCard10O") Then
                    Do
                        intRandomNumberO = random.Next(61, 76)
                        If Not strCard10O.Contains(intRandomNumberO) Then
                            strCard10O.Add(intRandomNumberO)
                            ctlBoxes.Text = intRandomNumberO
                            Exit Do
                        End If
                    Loop
                End If
            End If
        Next

    End Sub

    ''' <summary>
    ''' Only the ten centre free squares come here. They get no saved value and no edit handlers, so
    ''' their text is never checked or restored.
    ''' </summary>
    Private Sub DoubleClickedN3(sender As Object, e As EventArgs) Handles rtbCard1N3.DoubleClick, rtbCard2N3.DoubleClick, rtbCard3N3.DoubleClick, rtbCard4N3.DoubleClick, rtbCard5N3.DoubleClick, rtbCard6N3.DoubleClick, rtbCard10N3.DoubleClick, rtbCard9N3.DoubleClick, rtbCard8N3.DoubleClick, rtbCard7N3.DoubleClick
        'give the label the focus so the free square cannot be edited
        lblCard1B.Focus()
    End Sub

    ''' <summary>
    ''' This puts one numbered square into edit mode. The N3 centre squares are absent from this
    ''' list, so none of these steps ever run for them.
    ''' </summary>
    Private Sub DoubleClicked(sender As System.Object, e As System.EventArgs) Handles rtbCard1B1.DoubleClick, rtbCard1I1.DoubleClick, rtbCard1N1.DoubleClick, rtbCard1G1.DoubleClick, rtbCard1O1.DoubleClick, rtbCard1O2.DoubleClick, rtbCard1G2.DoubleClick, rtbCard1N2.DoubleClick, rtbCard1I2.DoubleClick, rtbCard1B2.DoubleClick, rtbCard1O4.DoubleClick, rtbCard1G4.DoubleClick, rtbCard1N4.DoubleClick, rtbCard1I4.DoubleClick, rtbCard1B4.DoubleClick, rtbCard1O3.DoubleClick, rtbCard1G3.DoubleClick, rtbCard1I3.DoubleClick, rtbCard1B3.DoubleClick, rtbCard1O5.DoubleClick, rtbCard1G5.DoubleClick, rtbCard1N5.DoubleClick, rtbCard1I5.DoubleClick, rtbCard1B5.DoubleClick, rtbCard2O5.DoubleClick, rtbCard2G5.DoubleClick, rtbCard2N5.DoubleClick, rtbCard2I5.DoubleClick, rtbCard2B5.DoubleClick, rtbCard2O4.DoubleClick, rtbCard2G4.DoubleClick, rtbCard2N4.DoubleClick, rtbCard2I4.DoubleClick, rtbCard2B4.DoubleClick, rtbCard2O3.DoubleClick, rtbCard2G3.DoubleClick, rtbCard2I3.DoubleClick, rtbCard2B3.DoubleClick, rtbCard2O2.DoubleClick, rtbCard2G2.DoubleClick, rtbCard2N2.DoubleClick, rtbCard2I2.DoubleClick, rtbCard2B2.DoubleClick, rtbCard2O1.DoubleClick, rtbCard2G1.DoubleClick, rtbCard2N1.DoubleClick, rtbCard2I1.DoubleClick, rtbCard2B1.DoubleClick, rtbCard3O5.DoubleClick, rtbCard3G5.DoubleClick, rtbCard3N5.DoubleClick, rtbCard3I5.DoubleClick, rtbCard3B5.DoubleClick, rtbCard3O4.DoubleClick, rtbCard3G4.DoubleClick, rtbCard3N4.DoubleClick, rtbCard3I4.DoubleClick, rtbCard3B4.DoubleClick, rtbCard3O3.DoubleClick, rtbCard3G3.DoubleClick, rtbCard3I3.DoubleClick, rtbCard3B3.DoubleClick, rtbCard3O2.DoubleClick, rtbCard3G2.DoubleClick, rtbCard3N2.DoubleClick, rtbCard3I2.DoubleClick, rtbCard3B2.DoubleClick, rtbCard3O1.DoubleClick, rtbCard3G1.DoubleClick, rtbCard3N1.DoubleClick, rtbCard3I1.DoubleClick, rtbCard3B1.DoubleClick, rtbCard4O5.DoubleClick, rtbCard4G5.DoubleClick, rtbCard4N5.DoubleClick, rtbCard4I5.DoubleClick, rtbCard4B5.DoubleClick, rtbCard4O4.DoubleClick, rtbCard4G4.DoubleClick, rtbCard4N4.DoubleClick, rtbCard4I4.DoubleClick, rtbCard4B4.DoubleClick, rtbCard4O3.DoubleClick, rtbCard4G3.DoubleClick, rtbCard4I3.DoubleClick, rtbCard4B3.DoubleClick, rtbCard4O2.DoubleClick, rtbCard4G2.DoubleClick, rtbCard4N2.DoubleClick, rtbCard4I2.DoubleClick, rtbCard4B2.DoubleClick, rtbCard4O1.DoubleClick, rtbCard4G1.DoubleClick, rtbCard4N1.DoubleClick, rtbCard4I1.DoubleClick, rtbCard4B1.DoubleClick, rtbCard5O5.DoubleClick, rtbCard5G5.DoubleClick, rtbCard5N5.DoubleClick, rtbCard5I5.DoubleClick, rtbCard5B5.DoubleClick, rtbCard5O4.DoubleClick, rtbCard5G4.DoubleClick, rtbCard5N4.DoubleClick, rtbCard5I4.DoubleClick, rtbCard5B4.DoubleClick, rtbCard5O3.DoubleClick, rtbCard5G3.DoubleClick, rtbCard5I3.DoubleClick, rtbCard5B3.DoubleClick, rtbCard5O2.DoubleClick, rtbCard5G2.DoubleClick, rtbCard5N2.DoubleClick, rtbCard5I2.DoubleClick, rtbCard5B2.DoubleClick, rtbCard5O1.DoubleClick, rtbCard5G1.DoubleClick, rtbCard5N1.DoubleClick, rtbCard5I1.DoubleClick, rtbCard5B1.DoubleClick, rtbCard6O5.DoubleClick, rtbCard6G5.DoubleClick, rtbCard6N5.DoubleClick, rtbCard6I5.DoubleClick, rtbCard6B5.DoubleClick, rtbCard6O4.DoubleClick, rtbCard6G4.DoubleClick, rtbCard6N4.DoubleClick, rtbCard6I4.DoubleClick, rtbCard6B4.DoubleClick, rtbCard6O3.DoubleClick, rtbCard6G3.DoubleClick, rtbCard6I3.DoubleClick, rtbCard6B3.DoubleClick, rtbCard6O2.DoubleClick, rtbCard6G2.DoubleClick, rtbCard6N2.DoubleClick, rtbCard6I2.DoubleClick, rtbCard6B2.DoubleClick, rtbCard6O1.DoubleClick, rtbCard6G1.DoubleClick, rtbCard6N1.DoubleClick, rtbCard6I1.DoubleClick, rtbCard6B1.DoubleClick, rtbCard10O5.DoubleClick, rtbCard10G5.DoubleClick, rtbCard10N5.DoubleClick, rtbCard10I5.DoubleClick, rtbCard10B5.DoubleClick, rtbCard10O4.DoubleClick, rtbCard10G4.DoubleClick, rtbCard10N4.DoubleClick, rtbCard10I4.DoubleClick, rtbCard10B4.DoubleClick, rtbCard10O3.DoubleClick, rtbCard10G3.DoubleClick, rtbCard10I3.DoubleClick, rtbCard10B3.DoubleClick, rtbCard10O2.DoubleClick, rtbCard10G2.DoubleClick, rtbCard10N2.DoubleClick, rtbCard10I2.DoubleClick, rtbCard10B2.DoubleClick, rtbCard10O1.DoubleClick, rtbCard10G1.DoubleClick, rtbCard10N1.DoubleClick, rtbCard10I1.DoubleClick, rtbCard10B1.DoubleClick, rtbCard9O5.DoubleClick, rtbCard9G5.DoubleClick, rtbCard9N5.DoubleClick, rtbCard9I5.DoubleClick, rtbCard9B5.DoubleClick, rtbCard9O4.DoubleClick, rtbCard9G4.DoubleClick, rtbCard9N4.DoubleClick, rtbCard9I4.DoubleClick, rtbCard9B4.DoubleClick, rtbCard9O3.DoubleClick, rtbCard9G3.DoubleClick, rtbCard9I3.DoubleClick, rtbCard9B3.DoubleClick, rtbCard9O2.DoubleClick, rtbCard9G2.DoubleClick, rtbCard9N2.DoubleClick, rtbCard9I2.DoubleClick, rtbCard9B2.DoubleClick, rtbCard9O1.DoubleClick, rtbCard9G1.DoubleClick, rtbCard9N1.DoubleClick, rtbCard9I1.DoubleClick, rtbCard9B1.DoubleClick, rtbCard8O5.DoubleClick, rtbCard8G5.DoubleClick, rtbCard8N5.DoubleClick, rtbCard8I5.DoubleClick, rtbCard8B5.DoubleClick, rtbCard8O4.DoubleClick, rtbCard8G4.DoubleClick, rtbCard8N4.DoubleClick, rtbCard8I4.DoubleClick, rtbCard8B4.DoubleClick, rtbCard8O3.DoubleClick, rtbCard8G3.DoubleClick, rtbCard8I3.DoubleClick, rtbCard8B3.DoubleClick, rtbCard8O2.DoubleClick, rtbCard8G2.DoubleClick, rtbCard8N2.DoubleClick, rtbCard8I2.DoubleClick, rtbCard8B2.DoubleClick, rtbCard8O1.DoubleClick, rtbCard8G1.DoubleClick, rtbCard8N1.DoubleClick, rtbCard8I1.DoubleClick, rtbCard8B1.DoubleClick, rtbCard7O5.DoubleClick, rtbCard7G5.DoubleClick, rtbCard7N5.DoubleClick, rtbCard7I5.DoubleClick, rtbCard7B5.DoubleClick, rtbCard7O4.DoubleClick, rtbCard7G4.DoubleClick, rtbCard7N4.DoubleClick, rtbCard7I4.DoubleClick, rtbCard7B4.DoubleClick, rtbCard7O3.DoubleClick, rtbCard7G3.DoubleClick, rtbCard7I3.DoubleClick, rtbCard7B3.DoubleClick, rtbCard7O2.DoubleClick, rtbCard7G2.DoubleClick, rtbCard7N2.DoubleClick, rtbCard7I2.DoubleClick, rtbCard7B2.DoubleClick, rtbCard7O1.DoubleClick, rtbCard7G1.DoubleClick, rtbCard7N1.DoubleClick, rtbCard7I1.DoubleClick, rtbCard7B1.DoubleClick
        'Get the original value form each Richtextbox
        Dim ctlBox As System.Windows.Forms.RichTextBox = CType(sender, System.Windows.Forms.RichTextBox)
        ' The text is saved before editing so Leave can put it back. number is one form-level
        ' field shared by all squares. If a second square is double-clicked before the first is
        ' left, the first square's saved value is overwritten.
        number = ctlBox.Text
        ' The box accepts typing from here on. SelectAll below means the first keystroke replaces
        ' both digits, so the length goes 1 and then 2, and TextChanged acts on the second key.
        ctlBox.ReadOnly = False
        ctlBox.Focus()
        'highlight text from richtextbox
        ctlBox.SelectAll()

        'Remove and join events
        RemoveHandler ctlBox.TextChanged, AddressOf SquareTextChanged
        ' Removing first keeps each box at one subscription per event. Removing a handler that is
        ' not attached does nothing, so the first double-click is fine. Without the removal, a box
        ' double-clicked three times would run TextChanged and Leave three times for every change.
        RemoveHandler ctlBox.Leave, AddressOf SquareLeave
        ' The edit handlers are attached only here, so a box that was never double-clicked gets no
        ' length checks and no restore.
        AddHandler ctlBox.TextChanged, AddressOf SquareTextChanged
        AddHandler ctlBox.Leave, AddressOf SquareLeave
    End Sub

    ''' <summary>
    ''' This fires on every change to the text, including the restore done in Leave. Two characters
    ''' count as a finished entry because every drawn value is shown two wide, and B values below 10
    ''' are padded. Any other length does nothing here.
    ''' </summary>
    Private Sub SquareTextChanged(sender As System.Object, e As System.EventArgs)
        Dim ctlBox As System.Windows.Forms.RichTextBox = CType(sender, System.Windows.Forms.RichTextBox)
        'if length of textbox is 2 then it is completed so call the function
        If ctlBox.Text.Length = 2 Then
            If ctlBox.Name.Contains("rtbCard1") And Not ctlBox.Name.Contains("rtbCard10") Then
                PopulateNumberOnCard1(ctlBox)
            End If

            If ctlBox.Name.Contains("rtbCard2") Then
                PopulateNumberOnCard2(ctlBox)
            End If

            If ctlBox.Name.Contains("rtbCard3") Then
                PopulateNumberOnCard3(ctlBox)
            End If
            If ctlBox.Name.Contains("rtbCard4") Then
                PopulateNumberOnCard4(ctlBox)
            End If
            If ctlBox.Name.Contains("rtbCard5") Then
                PopulateNumberOnCard5(ctlBox)
            End If
            If ctlBox.Name.Contains("rtbCard6") Then
                PopulateNumberOnCard6(ctlBox)
            End If
            If ctlBox.Name.Contains("rtbCard7") Then
                PopulateNumberOnCard7(ctlBox)
            End If
            If ctlBox.Name.Contains("rtbCard8") Then
                PopulateNumberOnCard8(ctlBox)
            End If
            If ctlBox.Name.Contains("rtbCard9") Then
                PopulateNumberOnCard9(ctlBox)
            End If
            If ctlBox.Name.Contains("rtbCard10") Then
                PopulateNumberOnCard10(ctlBox)
            End If
        End If
    End Sub

    ''' <summary>
    ''' This runs when focus moves off an edited box. A length of 2 was already handled as it was
    ''' typed, so only a single character is rejected here. An emptied box (length 0) or a longer
    ''' entry passes through unchanged.
    ''' </summary>
    Private Sub SquareLeave(sender As System.Object, e As System.EventArgs)
        Dim ctlBox As System.Windows.Forms.RichTextBox = CType(sender, System.Windows.Forms.RichTextBox)
        'if length of textbox is 1 then it is not a valid entry so reset the textbox then focus on the label
        If ctlBox.Text.Length = 1 Then
            Dim caption As String
            Dim Message As String = "This number is not valid!"
            caption = "Number Not Valid!"
            ' The message box is modal, so the old value goes back only after the player presses
            ' OK. Setting Text raises TextChanged again. A two-character saved value, such as any
            ' number placed by the fill routines, therefore runs the card's PopulateNumberOnCard
            ' routine once more with the old value.
            Dim result As DialogResult = MessageBox.Show(Message, caption, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            'return the original value back
            ctlBox.Text = number
            'Give something with tabstop = 0 properties so the focus can leave current rich textbox
            lblCard1B.Focus()
        End If
    End Sub

End Class
