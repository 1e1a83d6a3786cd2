' Checks a number typed into one cell of a card whose five columns are B, I, N, G and O, and
' stores it in that column's numbers if it passes. Each of the three methods handles one card.
' Each picks the column by finding a name prefix such as "rtbCard1B" in the cell's name. It then
' tests the value against that column's fixed range (1–15, 16–30, 31–45, 46–60, 61–75) and against
' the numbers already in the column. The shared field number must hold the cell's earlier text
' before a call, because it is used to skip unchanged cells, to find the slot to overwrite and to
' restore the cell when a value is rejected. The column collections must hold the numbers the
' cells currently show, or the slot lookup will not line up with the edited cell.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Handles an edited cell on card 1 and updates one of strCard1B, strCard1I, strCard1N,
    ''' strCard1G or strCard1O. A value passes only if it is inside the column's range and not
    ''' already in that column. It then replaces the cell's previous value in place, so the column
    ''' keeps its count. Any rejection shows a message and puts the previous text back, so the cell
    ''' and the column stay in agreement.
    ''' </summary>
    Private Sub PopulateNumberOnCard1(ByVal cControl As RichTextBox)
        ' The comparison is on text, not value. Retyping "7" over "7" does nothing. Typing "07"
        ' over "7" gets past this guard, but the duplicate test below then finds 7 in the column
        ' and rejects it.
        If (number <> cControl.Text) Then
            ' Substring match on the control name, so any cell whose name starts with this prefix
            ' counts as column B. The five tests are separate Ifs rather than ElseIf. They rely on
            ' each cell name holding only one of the five prefixes.
            If (cControl.Name.Contains("rtbCard1B")) Then
                Dim intTextNumber As Integer
                Dim strTextNumber As String = cControl.Text
                ' Empty or non-numeric text leaves the value at 0, and a decimal entry is rounded. So
                ' "7.5" becomes 8, while "abc" or "" fails the range check below.
                intTextNumber = CellTextToNumber(strTextNumber)
                ' Column B accepts 1 to 15 inclusive. With "And" both comparisons are always
                ' evaluated. A result of 0 from empty or non-numeric text lands in the Else branch
                ' below.
                If (intTextNumber >= 1 And intTextNumber <= 15) Then
                    ' The new value is compared with every number in the column, including the one
                    ' this cell currently holds. For example, with the cell showing "7" and 7
                    ' stored, typing "7.4" rounds to 7 and is refused as a duplicate.
                    If Not strCard1B.Contains(intTextNumber) Then
                        ' The slot to overwrite is found by the cell's old value, not by the
                        ' cell's position. For example, if strCard1B holds 3, 7, 12, 14, 15 and
                        ' the cell held "7", IndexOf returns 1. Typing "9" then makes the column
                        ' 3, 9, 12, 14, 15.
                        Dim NewNumber As Integer = strCard1B.IndexOf(CInt(number))
                        ' Replacing in place rather than adding keeps the column's length and
                        ' order matched to the cells.
                        strCard1B(NewNumber) = intTextNumber
                        ' Writes back the text exactly as it was read, so a typed "09" stays "09"
                        ' on screen while 9 is stored.
                        cControl.Text = strTextNumber
                    Else
                        ' Duplicate path: the value was in range but is already in the column. The
                        ' same message text is shared with the out-of-range path, so it names both
                        ' reasons.
                        Dim Message, Title As String
                        Message = "This number is not valid for column B. Either the number is not between 01 and 15 or this number already exists in the column."
                        Title = "Number Not Valid!"

                        ' The box is modal with only an OK button. The code does not read the
                        ' returned value, and the cell is reset whatever the user clicks.
                        Dim DialogResult As DialogResult = MessageBox.Show(Message, Title, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                        ' Restores the earlier text so the cell again matches the number still
                        ' stored in the column, which was never changed on this path.
                        cControl.Text = number
                        ' Moves focus off the edited cell to lblCard1B once the rejected text has
                        ' been replaced.
                        lblCard1B.Focus()
                    End If
                Else
                    ' Out-of-range path, which also covers text that converts to 0. For example,
                    ' typing "20" in a B cell ends here and the cell goes back to its earlier
                    ' number.
                    Dim Message, Title As String
                    Message = "This number is not valid for column B. Either the number is not between 01 and 15 or this number already exists in the column."
                    Title = "Number Not Valid!"

                    Dim DialogResult As DialogResult = MessageBox.Show(Message, Title, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    cControl.Text = number
                    lblCard1B.Focus()
                End If
            End If

            If (cControl.Name.Contains("rtbCard1I")) Then
                Dim intTextNumber As Integer
                Dim strTextNumber As String = cControl.Text
                intTextNumber = CellTextToNumber(strTextNumber)
                ' For example, "16" and "30" pass while "15" and "31" fall to the Else branch.
                If (intTextNumber >= 16 And intTextNumber <= 30) Then
                    If Not strCard1I.Contains(intTextNumber) Then
                        ' As in column B, the old value found by IndexOf decides which slot of
                        ' strCard1I is replaced.
                        Dim NewNumber As Integer = strCard1I.IndexOf(CInt(number))
                        strCard1I(NewNumber) = intTextNumber
                        cControl.Text = strTextNumber
                    Else
                        Dim Message, Title As String
                        Message = "This number is not valid for column I. Either the number is not between 16 and 30 or this number already exists in the column."
                        Title = "Number Not Valid!"

                        Dim DialogResult As DialogResult = MessageBox.Show(Message, Title, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                        cControl.Text = number
                        lblCard1B.Focus()
                    End If
                Else
                    Dim Message, Title As String
                    Message = "This number is not valid for column I. Either the number is not between 16 and 30 or this number already exists in the column."
                    Title = "Number Not Valid!"

                    Dim DialogResult As DialogResult = MessageBox.Show(Message, Title, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    cControl.Text = number
                    lblCard1B.Focus()
                End If
            End If

            ' Column N uses range 31 to 45 and strCard1N. It is checked even when an earlier
            ' prefix matched, since the Ifs are independent.
            If (cControl.Name.Contains("rtbCard1N")) Then
                Dim intTextNumber As Integer
                Dim strTextNumber As String = cControl.Text
                intTextNumber = CellTextToNumber(strTextNumber)
                ' For example, "45" passes and "46" is refused here, even though 46 is valid in
                ' column G.
                If (intTextNumber >= 31 And intTextNumber <= 45) Then
                    If Not strCard1N.Contains(intTextNumber) Then
                        Dim NewNumber As Integer = strCard1N.IndexOf(CInt(number))
                        strCard1N(NewNumber) = intTextNumber
                        cControl.Text = strTextNumber
                    Else
                        Dim Message, Title As String
                        Message = "This number is not valid for column N. Either the number is not between 31 and 45 or this number already exists in the column."
                        Title = "Number Not Valid!"

                        Dim DialogResult As DialogResult = MessageBox.Show(Message, Title, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                        cControl.Text = number
                        lblCard1B.Focus()
                    End If
                Else
                    Dim Message, Title As String
                    Message = "This number is not valid for column N. Either the number is not between 31 and 45 or this number already exists in the column."
                    Title = "Number Not Valid!"

                    Dim DialogResult As DialogResult = MessageBox.Show(Message, Title, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    cControl.Text = number
                    lblCard1B.Focus()
                End If
            End If

            ' Column G uses range 46 to 60 and strCard1G, with the same duplicate test and slot
            ' replacement.
            If (cControl.Name.Contains("rtbCard1G")) Then
                Dim intTextNumber As Integer
                Dim strTextNumber As String = cControl.Text
                intTextNumber = CellTextToNumber(strTextNumber)
                If (intTextNumber >= 46 And intTextNumber <= 60) Then
                    If Not strCard1G.Contains(intTextNumber) Then
                        ' For example, if strCard1G holds 46, 50, 52, 58, 60 and the cell held
                        ' "52", a new "55" goes into index 2.
                        Dim NewNumber As Integer = strCard1G.IndexOf(CInt(number))
                        strCard1G(NewNumber) = intTextNumber
                        cControl.Text = strTextNumber
                    Else
                        Dim Message, Title As String
                        Message = "This number is not valid for column G. Either the number is not between 46 and 60 or this number already exists in the column."
                        Title = "Number Not Valid!"

                        Dim DialogResult As DialogResult = MessageBox.Show(Message, Title, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                        cControl.Text = number
                        lblCard1B.Focus()
                    End If
                Else
                    Dim Message, Title As String
                    Message = "This number is not valid for column G. Either the number is not between 46 and 60 or this number already exists in the column."
                    Title = "Number Not Valid!"

                    Dim DialogResult As DialogResult = MessageBox.Show(Message, Title, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    cControl.Text = number
                    lblCard1B.Focus()
                End If
            End If

            ' Column O uses the last range, 61 to 75, and strCard1O.
            If (cControl.Name.Contains("rtbCard1O")) Then
                Dim intTextNumber As Integer
                Dim strTextNumber As String = cControl.Text
                intTextNumber = CellTextToNumber(strTextNumber)
                ' Any number over 75 is refused here. Since no column takes more than 75, it can
                ' never be stored on this card.
                If (intTextNumber >= 61 And intTextNumber <= 75) Then
                    If Not strCard1O.Contains(intTextNumber) Then
                        Dim NewNumber As Integer = strCard1O.IndexOf(CInt(number))
                        strCard1O(NewNumber) = intTextNumber
                        cControl.Text = strTextNumber
                    Else
                        Dim Message, Title As String
                        Message = "This number is not valid for column O. Either the number is not between 61 and 75 or this number already exists in the column."
                        Title = "Number Not Valid!"

                        Dim DialogResult As DialogResult = MessageBox.Show(Message, Title, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                        cControl.Text = number
                        lblCard1B.Focus()
                    End If
                Else
                    Dim Message, Title As String
                    Message = "This number is not valid for column O. Either the number is not between 61 and 75 or this number already exists in the column."
                    Title = "Number Not Valid!"

                    Dim DialogResult As DialogResult = MessageBox.Show(Message, Title, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    cControl.Text = number
                    lblCard1B.Focus()
                End If
            End If
            ' Runs after any of the column branches whenever the text changed, so focus ends on
            ' lblCard1B whether the value was accepted or not.
            lblCard1B.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Same validation as card 1, applied to card 2's cells and the collections strCard2B through
    ''' strCard2O. Ranges, messages and the restore step are identical. Focus still goes to
    ''' lblCard1B.
    ''' </summary>
    Private Sub PopulateNumberOnCard2(ByVal cControl As RichTextBox)
        ' Unchanged text skips every check, so no message appears and nothing is stored.
        If (number <> cControl.Text) Then
            ' Only names containing "rtbCard2B" reach this block, so card 1 and card 3 cells leave
            ' card 2's collections alone.
            If (cControl.Name.Contains("rtbCard2B")) Then
                Dim intTextNumber As Integer
                Dim strTextNumber As String = cControl.Text
                ' Non-numeric or empty text stays at 0 and fails the range check, as it does for card 1.
                intTextNumber = CellTextToNumber(strTextNumber)
                ' Column B again takes 1 to 15. A number valid on card 1 passes here on its own
                ' terms, because each card is checked only against its own columns.
                If (intTextNumber >= 1 And intTextNumber <= 15) Then
                    ' Duplicates are checked only inside strCard2B. The same number may appear on
                    ' card 1 or card 3 without conflict.
                    If Not strCard2B.Contains(intTextNumber) Then
                        ' For example, if strCard2B holds 2, 5, 8, 11, 13 and the cell held "11",
                        ' typing "4" replaces index 3 to give 2, 5, 8, 4, 13. The order is not
                        ' re-sorted.
                        Dim NewNumber As Integer = strCard2B.IndexOf(CInt(number))
                        strCard2B(NewNumber) = intTextNumber
                        cControl.Text = strTextNumber
                    Else
                        Dim Message, Title As String
                        Message = "This number is not valid for column B. Either the number is not between 01 and 15 or this number already exists in the column."
                        Title = "Number Not Valid!"

                        Dim DialogResult As DialogResult = MessageBox.Show(Message, Title, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                        ' Undoes the edit on screen. strCard2B was not touched on this path, so no
                        ' other change is needed.
                        cControl.Text = number
                        lblCard1B.Focus()
                    End If
                Else
                    Dim Message, Title As String
                    Message = "This number is not valid for column B. Either the number is not between 01 and 15 or this number already exists in the column."
                    Title = "Number Not Valid!"

                    Dim DialogResult As DialogResult = MessageBox.Show(Message, Title, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    cControl.Text = number
                    lblCard1B.Focus()
                End If
            End If

            If (cControl.Name.Contains("rtbCard2I")) Then
                Dim intTextNumber As Integer
                Dim strTextNumber As String = cControl.Text
                intTextNumber = CellTextToNumber(strTextNumber)
                If (intTextNumber >= 16 And intTextNumber <= 30) Then
                    If Not strCard2I.Contains(intTextNumber) Then
                        ' The previous value must be in strCard2I for the lookup to name the slot
                        ' that belongs to this cell.
                        Dim NewNumber As Integer = strCard2I.IndexOf(CInt(number))
                        strCard2I(NewNumber) = intTextNumber
                        cControl.Text = strTextNumber
                    Else
                        Dim Message, Title As String
                        Message = "This number is not valid for column I. Either the number is not between 16 and 30 or this number already exists in the column."
                        Title = "Number Not Valid!"

                        Dim DialogResult As DialogResult = MessageBox.Show(Message, Title, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                        cControl.Text = number
                        lblCard1B.Focus()
                    End If
                Else
                    Dim Message, Title As String
                    Message = "This number is not valid for column I. Either the number is not between 16 and 30 or this number already exists in the column."
                    Title = "Number Not Valid!"

                    Dim DialogResult As DialogResult = MessageBox.Show(Message, Title, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    cControl.Text = number
                    lblCard1B.Focus()
                End If
            End If

            ' Column N on card 2: range 31 to 45, stored in strCard2N.
            If (cControl.Name.Contains("rtbCard2N")) Then
                Dim intTextNumber As Integer
                Dim strTextNumber As String = cControl.Text
                intTextNumber = CellTextToNumber(strTextNumber)
                If (intTextNumber >= 31 And intTextNumber <= 45) Then
                    If Not strCard2N.Contains(intTextNumber) Then
                        Dim NewNumber As Integer = strCard2N.IndexOf(CInt(number))
                        strCard2N(NewNumber) = intTextNumber
                        cControl.Text = strTextNumber
                    Else
                        Dim Message, Title As String
                        Message = "This number is not valid for column N. Either the number is not between 31 and 45 or this number already exists in the column."
                        Title = "Number Not Valid!"

                        Dim DialogResult As DialogResult = MessageBox.Show(Message, Title, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                        cControl.Text = number
                        lblCard1B.Focus()
                    End If
                Else
                    Dim Message, Title As String
                    Message = "This number is not valid for column N. Either the number is not between 31 and 45 or this number already exists in the column."
                    Title = "Number Not Valid!"

                    Dim DialogResult As DialogResult = MessageBox.Show(Message, Title, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    cControl.Text = number
                    lblCard1B.Focus()
                End If
            End If

            ' Column G on card 2: range 46 to 60, stored in strCard2G.
            If (cControl.Name.Contains("rtbCard2G")) Then
                Dim intTextNumber As Integer
                Dim strTextNumber As String = cControl.Text
                intTextNumber = CellTextToNumber(strTextNumber)
                If (intTextNumber >= 46 And intTextNumber <= 60) Then
                    If Not strCard2G.Contains(intTextNumber) Then
                        Dim NewNumber As Integer = strCard2G.IndexOf(CInt(number))
                        strCard2G(NewNumber) = intTextNumber
                        cControl.Text = strTextNumber
                    Else
                        Dim Message, Title As String
                        Message = "This number is not valid for column G. Either the number is not between 46 and 60 or this number already exists in the column."
                        Title = "Number Not Valid!"

                        Dim DialogResult As DialogResult = MessageBox.Show(Message, Title, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                        cControl.Text = number
                        lblCard1B.Focus()
                    End If
                Else
                    Dim Message, Title As String
                    Message = "This number is not valid for column G. Either the number is not between 46 and 60 or this number already exists in the column."
                    Title = "Number Not Valid!"

                    Dim DialogResult As DialogResult = MessageBox.Show(Message, Title, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    cControl.Text = number
                    lblCard1B.Focus()
                End If
            End If

            ' Column O on card 2: range 61 to 75, stored in strCard2O.
            If (cControl.Name.Contains("rtbCard2O")) Then
                Dim intTextNumber As Integer
                Dim strTextNumber As String = cControl.Text
                intTextNumber = CellTextToNumber(strTextNumber)
                ' For example, "75" is accepted if not already present, while "76" or a blank cell
                ' is rejected and the earlier number is put back.
                If (intTextNumber >= 61 And intTextNumber <= 75) Then
                    If Not strCard2O.Contains(intTextNumber) Then
                        Dim NewNumber As Integer = strCard2O.IndexOf(CInt(number))
                        strCard2O(NewNumber) = intTextNumber
                        cControl.Text = strTextNumber
                    Else
                        Dim Message, Title As String
                        Message = "This number is not valid for column O. Either the number is not between 61 and 75 or this number already exists in the column."
                        Title = "Number Not Valid!"

                        Dim DialogResult As DialogResult = MessageBox.Show(Message, Title, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                        cControl.Text = number
                        lblCard1B.Focus()
                    End If
                Else
                    Dim Message, Title As String
                    Message = "This number is not valid for column O. Either the number is not between 61 and 75 or this number already exists in the column."
                    Title = "Number Not Valid!"

                    Dim DialogResult As DialogResult = MessageBox.Show(Message, Title, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    cControl.Text = number
                    lblCard1B.Focus()
                End If
            End If
            ' Final focus move for card 2, done after acceptance as well as after rejection.
            lblCard1B.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Same validation for card 3, using strCard3B through strCard3O. The three methods differ only
    ''' in the name prefixes and collections they use, so a change to a range or message must be
    ''' made in all three.
    ''' </summary>
    Private Sub PopulateNumberOnCard3(ByVal cControl As RichTextBox)
        ' The field number must already hold this cell's earlier text. It is compared here,
        ' converted with CInt for the slot lookup, and written back on rejection.
        If (number <> cControl.Text) Then
            If (cControl.Name.Contains("rtbCard3B")) Then
                Dim intTextNumber As Integer
                Dim strTextNumber As String = cControl.Text
                ' Non-numeric or empty text stays at 0 and fails the range check, as it does for the other cards.
                intTextNumber = CellTextToNumber(strTextNumber)
                ' Column B range 1 to 15 for card 3.
                If (intTextNumber >= 1 And intTextNumber <= 15) Then
                    ' For example, if strCard3B holds 1, 4, 6, 10, 15 and the cell held "6",
                    ' typing "10" is refused because 10 is already in the column.
                    If Not strCard3B.Contains(intTextNumber) Then
                        ' The earlier text is converted with CInt so IndexOf compares integers
                        ' with the stored numbers.
                        Dim NewNumber As Integer = strCard3B.IndexOf(CInt(number))
                        strCard3B(NewNumber) = intTextNumber
                        cControl.Text = strTextNumber
                    Else
                        Dim Message, Title As String
                        Message = "This number is not valid for column B. Either the number is not between 01 and 15 or this number already exists in the column."
                        Title = "Number Not Valid!"

                        Dim DialogResult As DialogResult = MessageBox.Show(Message, Title, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                        ' Restores the earlier number, so the column keeps 1, 4, 6, 10, 15
                        ' unchanged in the example above.
                        cControl.Text = number
                        lblCard1B.Focus()
                    End If
                Else
                    Dim Message, Title As String
                    Message = "This number is not valid for column B. Either the number is not between 01 and 15 or this number already exists in the column."
                    Title = "Number Not Valid!"

                    Dim DialogResult As DialogResult = MessageBox.Show(Message, Title, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    cControl.Text = number
                    lblCard1B.Focus()
                End If
            End If

            If (cControl.Name.Contains("rtbCard3I")) Then
                Dim intTextNumber As Integer
                Dim strTextNumber As String = cControl.Text
                intTextNumber = CellTextToNumber(strTextNumber)
                If (intTextNumber >= 16 And intTextNumber <= 30) Then
                    If Not strCard3I.Contains(intTextNumber) Then
                        Dim NewNumber As Integer = strCard3I.IndexOf(CInt(number))
                        strCard3I(NewNumber) = intTextNumber
                        cControl.Text = strTextNumber
                    Else
                        Dim Message, Title As String
                        Message = "This number is not valid for column I. Either the number is not between 16 and 30 or this number already exists in the column."
                        Title = "Number Not Valid!"

                        Dim DialogResult As DialogResult = MessageBox.Show(Message, Title, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                        cControl.Text = number
                        lblCard1B.Focus()
                    End If
                Else
                    Dim Message, Title As String
                    Message = "This number is not valid for column I. Either the number is not between 16 and 30 or this number already exists in the column."
                    Title = "Number Not Valid!"

                    Dim DialogResult As DialogResult = MessageBox.Show(Message, Title, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    cControl.Text = number
                    lblCard1B.Focus()
                End If
            End If

            ' Column N on card 3: range 31 to 45, stored in strCard3N.
            If (cControl.Name.Contains("rtbCard3N")) Then
                Dim intTextNumber As Integer
                Dim strTextNumber As String = cControl.Text
                intTextNumber = CellTextToNumber(strTextNumber)
                If (intTextNumber >= 31 And intTextNumber <= 45) Then
                    If Not strCard3N.Contains(intTextNumber) Then
                        Dim NewNumber As Integer = strCard3N.IndexOf(CInt(number))
                        strCard3N(NewNumber) = intTextNumber
                        cControl.Text = strTextNumber
                    Else
                        Dim Message, Title As String
                        Message = "This number is not valid for column N. Either the number is not between 31 and 45 or this number already exists in the column."
                        Title = "Number Not Valid!"

                        Dim DialogResult As DialogResult = MessageBox.Show(Message, Title, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                        cControl.Text = number
                        lblCard1B.Focus()
                    End If
                Else
                    Dim Message, Title As String
                    Message = "This number is not valid for column N. Either the number is not between 31 and 45 or this number already exists in the column."
                    Title = "Number Not Valid!"

                    Dim DialogResult As DialogResult = MessageBox.Show(Message, Title, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    cControl.Text = number
                    lblCard1B.Focus()
                End If
            End If

            ' Column G on card 3: range 46 to 60, stored in strCard3G.
            If (cControl.Name.Contains("rtbCard3G")) Then
                Dim intTextNumber As Integer
                Dim strTextNumber As String = cControl.Text
                intTextNumber = CellTextToNumber(strTextNumber)
                If (intTextNumber >= 46 And intTextNumber <= 60) Then
                    If Not strCard3G.Contains(intTextNumber) Then
                        Dim NewNumber As Integer = strCard3G.IndexOf(CInt(number))
                        strCard3G(NewNumber) = intTextNumber
                        cControl.Text = strTextNumber
                    Else
                        Dim Message, Title As String
                        Message = "This number is not valid for column G. Either the number is not between 46 and 60 or this number already exists in the column."
                        Title = "Number Not Valid!"

                        Dim DialogResult As DialogResult = MessageBox.Show(Message, Title, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                        cControl.Text = number
                        lblCard1B.Focus()
                    End If
                Else
                    Dim Message, Title As String
                    Message = "This number is not valid for column G. Either the number is not between 46 and 60 or this number already exists in the column."
                    Title = "Number Not Valid!"

                    Dim DialogResult As DialogResult = MessageBox.Show(Message, Title, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    cControl.Text = number
                    lblCard1B.Focus()
                End If
            End If

            ' Column O on card 3: range 61 to 75, stored in strCard3O.
            If (cControl.Name.Contains("rtbCard3O")) Then
                Dim intTextNumber As Integer
                Dim strTextNumber As String = cControl.Text
                intTextNumber = CellTextToNumber(strTextNumber)
                If (intTextNumber >= 61 And intTextNumber <= 75) Then
                    If Not strCard3O.Contains(intTextNumber) Then
                        ' For example, if strCard3O holds 61, 64, 68, 70, 75 and the cell held
                        ' "70", typing "66" replaces index 3 to give 61, 64, 68, 66, 75.
                        Dim NewNumber As Integer = strCard3O.IndexOf(CInt(number))
                        strCard3O(NewNumber) = intTextNumber
                        cControl.Text = strTextNumber
                    Else
                        Dim Message, Title As String
                        Message = "This number is not valid for column O. Either the number is not between 61 and 75 or this number already exists in the column."
                        Title = "Number Not Valid!"

                        Dim DialogResult As DialogResult = MessageBox.Show(Message, Title, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                        cControl.Text = number
                        lblCard1B.Focus()
                    End If
                Else
                    Dim Message, Title As String
                    Message = "This number is not valid for column O. Either the number is not between 61 and 75 or this number already exists in the column."
                    Title = "Number Not Valid!"

                    Dim DialogResult As DialogResult = MessageBox.Show(Message, Title, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    cControl.Text = number
                    lblCard1B.Focus()
                End If
            End If
            ' Focus always ends on lblCard1B for card 3 as well, after any changed cell, whether
            ' it was accepted or rejected.
            lblCard1B.Focus()
        End If
    End Sub
End Class
