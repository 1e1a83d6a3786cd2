' Validates a number typed into a cell of card 7, 8 or 9 and records it in that card's per-column
' number list, where columns B, I, N, G and O accept 1–15, 16–30, 31–45, 46–60 and 61–75. Each
' card method compares the edited text with the form field number, which it treats as the cell's
' previous text. It then picks the column from the control's name, converts the text through
' CellTextToNumber, and checks the result against the column's range and against the numbers
' already in that column. An accepted number overwrites the old value at its position in the list;
' a rejected one shows a warning and puts the old text back. The field number must hold the cell's
' prior text before any of these methods runs, because it drives the early exit, the lookup of the
' entry to replace and the restore.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Handles an edited cell on card 7. The column is found by substring match on cControl.Name,
    ''' and the numbers held by each column are kept in strCard7B, strCard7I, strCard7N, strCard7G
    ''' and strCard7O. Only the list for the matched column is read or changed. A valid, unique
    ''' entry replaces the old value in that list; anything else restores the old cell text.
    ''' </summary>
    Private Sub PopulateNumberOnCard7(ByVal cControl As RichTextBox)
        Dim intNumberToAdd As Integer
        ' Position of the cell's old value within the column list, so the new number takes over
        ' the same slot and the list length stays the same.
        Dim intIndexOfNumberToReplace As Integer
        Dim strMessage As String
        Dim strMessageBoxTitle As String
        Dim rs As DialogResult
        ' If same number
        If number = cControl.Text Then
            ' The text is unchanged, so no list is touched and no message is shown. Returning here
            ' also skips the focus call at the end of the method.
            Exit Sub
        End If

        ' The five column checks are separate Ifs rather than ElseIf. A control whose name matches
        ' none of them passes through all five and only reaches the final focus call.
        If cControl.Name.Contains("rtbCard7B") Then
            Dim strText As String = cControl.Text
            ' Text that CInt cannot convert becomes 0. For example, "abc" or an empty cell gives
            ' 0, which fails the 1–15 test below and takes the rejection path.
            intNumberToAdd = CellTextToNumber(strText)
            ' Both ends are inclusive. Typing "15" is accepted into column B, and "16" goes to the
            ' Else branch, which shows the warning and restores the old text.
            If intNumberToAdd >= 1 And intNumberToAdd <= 15 Then
                ' Number allowed, but is it unique?
                If Not strCard7B.Contains(CStr(intNumberToAdd)) Then
                    ' CStr(CInt(number)) puts the old text in the same unpadded form the list is
                    ' searched with. For example, a cell that showed "07" is looked up as "7". The
                    ' uniqueness test above likewise searches for CStr of the parsed number, so
                    ' "09" is checked as "9".
                    intIndexOfNumberToReplace = strCard7B.IndexOf(CStr(CInt(number)))
                    ' Overwrites in place, so the order of the column's numbers, which matches the
                    ' order of its cells, is kept.
                    strCard7B.Item(intIndexOfNumberToReplace) = CStr(intNumberToAdd)
                    ' The cell keeps exactly what was typed. A typed "09" stays "09" on screen,
                    ' while the list holds "9".
                    cControl.Text = strText
                Else
                    ' The duplicate case shares its wording with the out-of-range case, because
                    ' the message names both reasons.
                    strMessage = "This number is not valid for column B. Either the number is not between 01 and 15 or this number already exists in the column."
                    strMessageBoxTitle = "Number Not Valid!"
                    rs = MessageBox.Show(strMessage, strMessageBoxTitle, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    ' Puts the cell back to its previous text, so the screen again matches the
                    ' list, which was not changed on this path.
                    cControl.Text = number
                    lblCard1B.Focus()
                End If
            Else
                ' Reached for out-of-range input, including the 0 that CellTextToNumber returns
                ' for text that cannot be converted.
                strMessage = "This number is not valid for column B. Either the number is not between 01 and 15 or this number already exists in the column."
                strMessageBoxTitle = "Number Not Valid!"
                rs = MessageBox.Show(strMessage, strMessageBoxTitle, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                cControl.Text = number
                lblCard1B.Focus()
            End If
        End If

        If cControl.Name.Contains("rtbCard7I") Then
            Dim strText As String = cControl.Text
            intNumberToAdd = CellTextToNumber(strText)
            ' For example, "30" passes and "31" is rejected here. A number that fits another
            ' column is not moved to that column; it is simply refused.
            If intNumberToAdd >= 16 And intNumberToAdd <= 30 Then
                ' Number allowed, but is it unique?
                If Not strCard7I.Contains(CStr(intNumberToAdd)) Then
                    ' The old value is located by its unpadded form, as in column B, so "07"-style
                    ' padding in number does not prevent the match.
                    intIndexOfNumberToReplace = strCard7I.IndexOf(CStr(CInt(number)))
                    strCard7I.Item(intIndexOfNumberToReplace) = CStr(intNumberToAdd)
                    cControl.Text = strText
                Else
                    strMessage = "This number is not valid for column I. Either the number is not between 16 and 30 or this number already exists in the column."
                    strMessageBoxTitle = "Number Not Valid!"
                    rs = MessageBox.Show(strMessage, strMessageBoxTitle, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    cControl.Text = number
                    lblCard1B.Focus()
                End If
            Else
                strMessage = "This number is not valid for column I. Either the number is not between 16 and 30 or this number already exists in the column."
                strMessageBoxTitle = "Number Not Valid!"
                rs = MessageBox.Show(strMessage, strMessageBoxTitle, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                cControl.Text = number
                lblCard1B.Focus()
            End If
        End If

        ' Column N accepts 31 through 45 and is kept in strCard7N.
        If cControl.Name.Contains("rtbCard7N") Then
            Dim strText As String = cControl.Text
            intNumberToAdd = CellTextToNumber(strText)
            If intNumberToAdd >= 31 And intNumberToAdd <= 45 Then
                ' Number allowed, but is it unique?
                If Not strCard7N.Contains(CStr(intNumberToAdd)) Then
                    ' Replaces the old N value at its own index, so the other four entries in the
                    ' column keep their positions.
                    intIndexOfNumberToReplace = strCard7N.IndexOf(CStr(CInt(number)))
                    strCard7N.Item(intIndexOfNumberToReplace) = CStr(intNumberToAdd)
                    cControl.Text = strText
                Else
                    strMessage = "This number is not valid for column N. Either the number is not between 31 and 45 or this number already exists in the column."
                    strMessageBoxTitle = "Number Not Valid!"
                    rs = MessageBox.Show(strMessage, strMessageBoxTitle, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    cControl.Text = number
                    lblCard1B.Focus()
                End If
            Else
                strMessage = "This number is not valid for column N. Either the number is not between 31 and 45 or this number already exists in the column."
                strMessageBoxTitle = "Number Not Valid!"
                rs = MessageBox.Show(strMessage, strMessageBoxTitle, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                cControl.Text = number
                lblCard1B.Focus()
            End If
        End If

        ' Column G accepts 46 through 60 and is kept in strCard7G.
        If cControl.Name.Contains("rtbCard7G") Then
            Dim strText As String = cControl.Text
            intNumberToAdd = CellTextToNumber(strText)
            ' "46" and "60" both pass. "45" belongs to N, so it is rejected here.
            If intNumberToAdd >= 46 And intNumberToAdd <= 60 Then
                ' Number allowed, but is it unique?
                If Not strCard7G.Contains(CStr(intNumberToAdd)) Then
                    intIndexOfNumberToReplace = strCard7G.IndexOf(CStr(CInt(number)))
                    strCard7G.Item(intIndexOfNumberToReplace) = CStr(intNumberToAdd)
                    cControl.Text = strText
                Else
                    strMessage = "This number is not valid for column G. Either the number is not between 46 and 60 or this number already exists in the column."
                    strMessageBoxTitle = "Number Not Valid!"
                    rs = MessageBox.Show(strMessage, strMessageBoxTitle, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    cControl.Text = number
                    lblCard1B.Focus()
                End If
            Else
                strMessage = "This number is not valid for column G. Either the number is not between 46 and 60 or this number already exists in the column."
                strMessageBoxTitle = "Number Not Valid!"
                rs = MessageBox.Show(strMessage, strMessageBoxTitle, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                cControl.Text = number
                lblCard1B.Focus()
            End If
        End If

        ' Column O accepts 61 through 75 and is kept in strCard7O. 75 is the highest value any
        ' column allows.
        If cControl.Name.Contains("rtbCard7O") Then
            Dim strText As String = cControl.Text
            intNumberToAdd = CellTextToNumber(strText)
            If intNumberToAdd >= 61 And intNumberToAdd <= 75 Then
                ' Number allowed, but is it unique?
                If Not strCard7O.Contains(CStr(intNumberToAdd)) Then
                    intIndexOfNumberToReplace = strCard7O.IndexOf(CStr(CInt(number)))
                    strCard7O.Item(intIndexOfNumberToReplace) = CStr(intNumberToAdd)
                    cControl.Text = strText
                Else
                    strMessage = "This number is not valid for column O. Either the number is not between 61 and 75 or this number already exists in the column."
                    strMessageBoxTitle = "Number Not Valid!"
                    rs = MessageBox.Show(strMessage, strMessageBoxTitle, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    cControl.Text = number
                    lblCard1B.Focus()
                End If
            Else
                strMessage = "This number is not valid for column O. Either the number is not between 61 and 75 or this number already exists in the column."
                strMessageBoxTitle = "Number Not Valid!"
                rs = MessageBox.Show(strMessage, strMessageBoxTitle, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                cControl.Text = number
                lblCard1B.Focus()
            End If
        End If
        ' Runs after an acceptance, a rejection, or a name that matched no column. The early exit
        ' for unchanged text is the only path that skips it.
        lblCard1B.Focus()
    End Sub

    ''' <summary>
    ''' Handles an edited cell on card 8 with the same steps and ranges as card 7, reading names
    ''' that contain "rtbCard8" and the strCard8 column lists. Focus is still sent to lblCard1B, as
    ''' it is for every card.
    ''' </summary>
    Private Sub PopulateNumberOnCard8(ByVal cControl As RichTextBox)
        Dim intNumberToAdd As Integer
        Dim intIndexOfNumberToReplace As Integer
        Dim strMessage As String
        Dim strMessageBoxTitle As String
        Dim rs As DialogResult
        ' If same number
        If number = cControl.Text Then
            ' The unchanged-text case leaves strCard8B through strCard8O untouched and returns
            ' before the final focus call.
            Exit Sub
        End If

        If cControl.Name.Contains("rtbCard8B") Then
            Dim strText As String = cControl.Text
            ' For example, "12" gives 12, which is checked against 1–15 for column B. Text that
            ' cannot be converted gives 0 and is refused.
            intNumberToAdd = CellTextToNumber(strText)
            If intNumberToAdd >= 1 And intNumberToAdd <= 15 Then
                ' Number allowed, but is it unique?
                If Not strCard8B.Contains(CStr(intNumberToAdd)) Then
                    ' Finds where the cell's old value sits in strCard8B, using the unpadded form
                    ' of number. The new value is written at that index on the next line.
                    intIndexOfNumberToReplace = strCard8B.IndexOf(CStr(CInt(number)))
                    strCard8B.Item(intIndexOfNumberToReplace) = CStr(intNumberToAdd)
                    ' The display keeps the typed text, including any leading zero, while the list
                    ' stores the unpadded number.
                    cControl.Text = strText
                Else
                    strMessage = "This number is not valid for column B. Either the number is not between 01 and 15 or this number already exists in the column."
                    strMessageBoxTitle = "Number Not Valid!"
                    rs = MessageBox.Show(strMessage, strMessageBoxTitle, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    ' On a duplicate, strCard8B is left unchanged and the cell shows its old text
                    ' again.
                    cControl.Text = number
                    lblCard1B.Focus()
                End If
            Else
                strMessage = "This number is not valid for column B. Either the number is not between 01 and 15 or this number already exists in the column."
                strMessageBoxTitle = "Number Not Valid!"
                rs = MessageBox.Show(strMessage, strMessageBoxTitle, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                cControl.Text = number
                lblCard1B.Focus()
            End If
        End If

        If cControl.Name.Contains("rtbCard8I") Then
            Dim strText As String = cControl.Text
            intNumberToAdd = CellTextToNumber(strText)
            If intNumberToAdd >= 16 And intNumberToAdd <= 30 Then
                ' Number allowed, but is it unique?
                If Not strCard8I.Contains(CStr(intNumberToAdd)) Then
                    intIndexOfNumberToReplace = strCard8I.IndexOf(CStr(CInt(number)))
                    strCard8I.Item(intIndexOfNumberToReplace) = CStr(intNumberToAdd)
                    cControl.Text = strText
                Else
                    strMessage = "This number is not valid for column I. Either the number is not between 16 and 30 or this number already exists in the column."
                    strMessageBoxTitle = "Number Not Valid!"
                    rs = MessageBox.Show(strMessage, strMessageBoxTitle, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    cControl.Text = number
                    lblCard1B.Focus()
                End If
            Else
                strMessage = "This number is not valid for column I. Either the number is not between 16 and 30 or this number already exists in the column."
                strMessageBoxTitle = "Number Not Valid!"
                rs = MessageBox.Show(strMessage, strMessageBoxTitle, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                cControl.Text = number
                lblCard1B.Focus()
            End If
        End If

        ' Column N of card 8, 31 through 45, stored in strCard8N.
        If cControl.Name.Contains("rtbCard8N") Then
            Dim strText As String = cControl.Text
            intNumberToAdd = CellTextToNumber(strText)
            ' Example: "33" passes; "3" parses to 3, which fails here and is refused rather than
            ' placed in column B.
            If intNumberToAdd >= 31 And intNumberToAdd <= 45 Then
                ' Number allowed, but is it unique?
                If Not strCard8N.Contains(CStr(intNumberToAdd)) Then
                    intIndexOfNumberToReplace = strCard8N.IndexOf(CStr(CInt(number)))
                    strCard8N.Item(intIndexOfNumberToReplace) = CStr(intNumberToAdd)
                    cControl.Text = strText
                Else
                    strMessage = "This number is not valid for column N. Either the number is not between 31 and 45 or this number already exists in the column."
                    strMessageBoxTitle = "Number Not Valid!"
                    rs = MessageBox.Show(strMessage, strMessageBoxTitle, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    cControl.Text = number
                    lblCard1B.Focus()
                End If
            Else
                strMessage = "This number is not valid for column N. Either the number is not between 31 and 45 or this number already exists in the column."
                strMessageBoxTitle = "Number Not Valid!"
                rs = MessageBox.Show(strMessage, strMessageBoxTitle, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                cControl.Text = number
                lblCard1B.Focus()
            End If
        End If

        ' Column G of card 8, 46 through 60, stored in strCard8G.
        If cControl.Name.Contains("rtbCard8G") Then
            Dim strText As String = cControl.Text
            intNumberToAdd = CellTextToNumber(strText)
            If intNumberToAdd >= 46 And intNumberToAdd <= 60 Then
                ' Number allowed, but is it unique?
                If Not strCard8G.Contains(CStr(intNumberToAdd)) Then
                    intIndexOfNumberToReplace = strCard8G.IndexOf(CStr(CInt(number)))
                    strCard8G.Item(intIndexOfNumberToReplace) = CStr(intNumberToAdd)
                    cControl.Text = strText
                Else
                    strMessage = "This number is not valid for column G. Either the number is not between 46 and 60 or this number already exists in the column."
                    strMessageBoxTitle = "Number Not Valid!"
                    rs = MessageBox.Show(strMessage, strMessageBoxTitle, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    cControl.Text = number
                    lblCard1B.Focus()
                End If
            Else
                strMessage = "This number is not valid for column G. Either the number is not between 46 and 60 or this number already exists in the column."
                strMessageBoxTitle = "Number Not Valid!"
                rs = MessageBox.Show(strMessage, strMessageBoxTitle, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                cControl.Text = number
                lblCard1B.Focus()
            End If
        End If

        ' Column O of card 8, 61 through 75, stored in strCard8O.
        If cControl.Name.Contains("rtbCard8O") Then
            Dim strText As String = cControl.Text
            intNumberToAdd = CellTextToNumber(strText)
            If intNumberToAdd >= 61 And intNumberToAdd <= 75 Then
                ' Number allowed, but is it unique?
                If Not strCard8O.Contains(CStr(intNumberToAdd)) Then
                    intIndexOfNumberToReplace = strCard8O.IndexOf(CStr(CInt(number)))
                    strCard8O.Item(intIndexOfNumberToReplace) = CStr(intNumberToAdd)
                    cControl.Text = strText
                Else
                    strMessage = "This number is not valid for column O. Either the number is not between 61 and 75 or this number already exists in the column."
                    strMessageBoxTitle = "Number Not Valid!"
                    rs = MessageBox.Show(strMessage, strMessageBoxTitle, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    cControl.Text = number
                    lblCard1B.Focus()
                End If
            Else
                strMessage = "This number is not valid for column O. Either the number is not between 61 and 75 or this number already exists in the column."
                strMessageBoxTitle = "Number Not Valid!"
                rs = MessageBox.Show(strMessage, strMessageBoxTitle, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                cControl.Text = number
                lblCard1B.Focus()
            End If
        End If
        ' Reached on every path except the early return for unchanged text.
        lblCard1B.Focus()
    End Sub

    ''' <summary>
    ''' Handles an edited cell on card 9 in the same way as cards 7 and 8, matching names that
    ''' contain "rtbCard9" and updating the strCard9 column lists.
    ''' </summary>
    Private Sub PopulateNumberOnCard9(ByVal cControl As RichTextBox)
        Dim intNumberToAdd As Integer
        Dim intIndexOfNumberToReplace As Integer
        Dim strMessage As String
        Dim strMessageBoxTitle As String
        Dim rs As DialogResult
        ' If same number
        If number = cControl.Text Then
            ' Editing a cell back to the text it already had ends here, with no warning and no
            ' list change.
            Exit Sub
        End If

        ' Matched by substring, as on the other cards, so only the part "rtbCard9B" of the control
        ' name matters.
        If cControl.Name.Contains("rtbCard9B") Then
            Dim strText As String = cControl.Text
            intNumberToAdd = CellTextToNumber(strText)
            If intNumberToAdd >= 1 And intNumberToAdd <= 15 Then
                ' Number allowed, but is it unique?
                If Not strCard9B.Contains(CStr(intNumberToAdd)) Then
                    ' For example, old text "03" and typed "11": 11 is in range and not yet
                    ' listed, "3" is found at its index, and that entry becomes "11".
                    intIndexOfNumberToReplace = strCard9B.IndexOf(CStr(CInt(number)))
                    strCard9B.Item(intIndexOfNumberToReplace) = CStr(intNumberToAdd)
                    cControl.Text = strText
                Else
                    strMessage = "This number is not valid for column B. Either the number is not between 01 and 15 or this number already exists in the column."
                    strMessageBoxTitle = "Number Not Valid!"
                    rs = MessageBox.Show(strMessage, strMessageBoxTitle, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    ' Restores the previous text so the cell again shows the value still held in
                    ' strCard9B.
                    cControl.Text = number
                    lblCard1B.Focus()
                End If
            Else
                strMessage = "This number is not valid for column B. Either the number is not between 01 and 15 or this number already exists in the column."
                strMessageBoxTitle = "Number Not Valid!"
                rs = MessageBox.Show(strMessage, strMessageBoxTitle, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                cControl.Text = number
                lblCard1B.Focus()
            End If
        End If

        If cControl.Name.Contains("rtbCard9I") Then
            Dim strText As String = cControl.Text
            intNumberToAdd = CellTextToNumber(strText)
            If intNumberToAdd >= 16 And intNumberToAdd <= 30 Then
                ' Number allowed, but is it unique?
                If Not strCard9I.Contains(CStr(intNumberToAdd)) Then
                    intIndexOfNumberToReplace = strCard9I.IndexOf(CStr(CInt(number)))
                    strCard9I.Item(intIndexOfNumberToReplace) = CStr(intNumberToAdd)
                    cControl.Text = strText
                Else
                    strMessage = "This number is not valid for column I. Either the number is not between 16 and 30 or this number already exists in the column."
                    strMessageBoxTitle = "Number Not Valid!"
                    rs = MessageBox.Show(strMessage, strMessageBoxTitle, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    cControl.Text = number
                    lblCard1B.Focus()
                End If
            Else
                strMessage = "This number is not valid for column I. Either the number is not between 16 and 30 or this number already exists in the column."
                strMessageBoxTitle = "Number Not Valid!"
                rs = MessageBox.Show(strMessage, strMessageBoxTitle, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                cControl.Text = number
                lblCard1B.Focus()
            End If
        End If

        ' Column N of card 9, 31 through 45, stored in strCard9N.
        If cControl.Name.Contains("rtbCard9N") Then
            Dim strText As String = cControl.Text
            intNumberToAdd = CellTextToNumber(strText)
            If intNumberToAdd >= 31 And intNumberToAdd <= 45 Then
                ' Number allowed, but is it unique?
                If Not strCard9N.Contains(CStr(intNumberToAdd)) Then
                    ' The lookup uses CStr(CInt(number)), so the old value is matched in its
                    ' unpadded form, as on the other columns.
                    intIndexOfNumberToReplace = strCard9N.IndexOf(CStr(CInt(number)))
                    strCard9N.Item(intIndexOfNumberToReplace) = CStr(intNumberToAdd)
                    cControl.Text = strText
                Else
                    strMessage = "This number is not valid for column N. Either the number is not between 31 and 45 or this number already exists in the column."
                    strMessageBoxTitle = "Number Not Valid!"
                    rs = MessageBox.Show(strMessage, strMessageBoxTitle, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    cControl.Text = number
                    lblCard1B.Focus()
                End If
            Else
                strMessage = "This number is not valid for column N. Either the number is not between 31 and 45 or this number already exists in the column."
                strMessageBoxTitle = "Number Not Valid!"
                rs = MessageBox.Show(strMessage, strMessageBoxTitle, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                cControl.Text = number
                lblCard1B.Focus()
            End If
        End If

        ' Column G of card 9, 46 through 60, stored in strCard9G.
        If cControl.Name.Contains("rtbCard9G") Then
            Dim strText As String = cControl.Text
            intNumberToAdd = CellTextToNumber(strText)
            If intNumberToAdd >= 46 And intNumberToAdd <= 60 Then
                ' Number allowed, but is it unique?
                If Not strCard9G.Contains(CStr(intNumberToAdd)) Then
                    intIndexOfNumberToReplace = strCard9G.IndexOf(CStr(CInt(number)))
                    strCard9G.Item(intIndexOfNumberToReplace) = CStr(intNumberToAdd)
                    cControl.Text = strText
                Else
                    strMessage = "This number is not valid for column G. Either the number is not between 46 and 60 or this number already exists in the column."
                    strMessageBoxTitle = "Number Not Valid!"
                    rs = MessageBox.Show(strMessage, strMessageBoxTitle, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    cControl.Text = number
                    lblCard1B.Focus()
                End If
            Else
                strMessage = "This number is not valid for column G. Either the number is not between 46 and 60 or this number already exists in the column."
                strMessageBoxTitle = "Number Not Valid!"
                rs = MessageBox.Show(strMessage, strMessageBoxTitle, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                cControl.Text = number
                lblCard1B.Focus()
            End If
        End If

        ' Column O of card 9, 61 through 75, stored in strCard9O.
        If cControl.Name.Contains("rtbCard9O") Then
            Dim strText As String = cControl.Text
            intNumberToAdd = CellTextToNumber(strText)
            If intNumberToAdd >= 61 And intNumberToAdd <= 75 Then
                ' Number allowed, but is it unique?
                If Not strCard9O.Contains(CStr(intNumberToAdd)) Then
                    ' Swaps the old O value for the new one at the same index in strCard9O.
                    intIndexOfNumberToReplace = strCard9O.IndexOf(CStr(CInt(number)))
                    strCard9O.Item(intIndexOfNumberToReplace) = CStr(intNumberToAdd)
                    cControl.Text = strText
                Else
                    strMessage = "This number is not valid for column O. Either the number is not between 61 and 75 or this number already exists in the column."
                    strMessageBoxTitle = "Number Not Valid!"
                    rs = MessageBox.Show(strMessage, strMessageBoxTitle, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    cControl.Text = number
                    lblCard1B.Focus()
                End If
            Else
                strMessage = "This number is not valid for column O. Either the number is not between 61 and 75 or this number already exists in the column."
                strMessageBoxTitle = "Number Not Valid!"
                rs = MessageBox.Show(strMessage, strMessageBoxTitle, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                cControl.Text = number
                lblCard1B.Focus()
            End If
        End If
        ' Final focus request for card 9, made on every path except the early return.
        lblCard1B.Focus()
    End Sub

    ''' <summary>
    ''' Converts cell text as CInt does. Text that cannot be converted gives 0, which is outside
    ''' every column's range.
    ''' </summary>
    Private Function CellTextToNumber(ByVal strText As String) As Integer
        ' CInt rounds text with a fractional part, so "4.6" becomes 5. That rounded value is what
        ' the range and uniqueness checks see.
        Try
            Return CInt(strText)
        Catch ex As InvalidCastException
            ' An empty cell, as after the user clears it, lands here as well. The clear is then
            ' refused like any out-of-range entry, and the old text comes back.
            Return 0
        End Try
    End Function

End Class
