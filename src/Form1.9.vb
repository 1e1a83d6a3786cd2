Imports System
Imports System.Collections.Generic

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

#Region " Form Declaration "

#Region " Declare variables "
#End Region
#End Region

#Region " Methods "

    ''' <summary>
    ''' Handles an edit to one cell of card 4. A box is matched to a column when its Name contains
    ''' "rtbCard4" plus the column letter, so every box whose name holds that text counts as part of
    ''' that column. A new value is accepted only if it falls in the column's 15-number range and is
    ''' not already in the column's list. An accepted value replaces the old one at the same
    ''' position. Otherwise a warning is shown and the old text goes back into the box.
    ''' </summary>
    Private Sub PopulateNumberOnCard4(ByVal cControl As RichTextBox)

        'Variable to hold the Card Number 
        Dim iCardNum As Integer
        ' Holds the raw text as typed. On success this text, not the converted integer, stays in
        ' the box.
        Dim strResult As String

        ' This is a plain string comparison against the text the box held before the edit. When
        ' they match, nothing runs, not even the focus move at the end. Every rejection writes
        ' number back into the box, so a second call for the same box stops here.
        If number <> cControl.Text Then

            'Column B
            If cControl.Name.Contains("rtbCard4B") Then
                'Retrieves the Card Value 
                strResult = cControl.Text

                'We convert value to a integer so that it can be assigned to the card. 
                iCardNum = CellTextToNumber(strResult)

                ' iCardNum comes from CInt, which rounds fractional text to the nearest whole
                ' number with halves going to even, so "15.4" is tested as 15 and "15.5" as 16.
                ' Empty or non-numeric text is tested as 0. Column B accepts 1 to 15
                ' inclusive. Each column covers 15 numbers, and column k runs from 15k-14 to 15k,
                ' so B is k=1.
                If iCardNum >= 1 And iCardNum <= 15 Then
                    'Check if the number already exsits on the Card, 
                    If strCard4B.Contains(CType(iCardNum, String)) = False Then
                        'Locate the index of the number being sampled that the user wishes to replace. 
                        Dim iIndex As Integer
                        ' IndexOf looks up the old value, not the new one, so this finds the slot
                        ' being replaced. CInt followed by CType turns text like "07" into "7",
                        ' which is the form this method writes into the lists. If the old value is
                        ' not in strCard4B, IndexOf returns -1 and the assignment below throws
                        ' ArgumentOutOfRangeException, so number must be a value currently stored
                        ' in this column.
                        iIndex = strCard4B.IndexOf(CType(CInt(number), String))

                        'Now populate the List at the above index with the user entry.  
                        strCard4B(iIndex) = CType(iCardNum, String)
                        'Now convert the user entry into a string 

                        cControl.Text = strResult
                    Else

                        ' A duplicate and an out-of-range value get the same warning and the same
                        ' restore, so this block repeats the one in the Else below.
                        Dim strMessage As String
                        Dim strCaption As String
                        ' Only an OK button is offered, so the result carries no choice to act on.
                        Dim vResult As DialogResult
                        ' The text names both possible causes because both failures show it.
                        strMessage = "This number is not valid for column B. Either the number is not between 01 and 15 or this number already exists in the column."
                        strCaption = "Number Not Valid!"

                        vResult = MessageBox.Show(strMessage, strCaption, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                        ' Puts the previous value back. The list is untouched on this path, so the
                        ' box and the list stay in step. Afterwards Text equals number, so the
                        ' first test stops any repeat call for this box.
                        cControl.Text = number
                        ' Takes focus off the box once the warning is closed.
                        lblCard1B.Focus()
                    End If
                Else

                    ' The range test runs before the duplicate check, so a number outside 1 to 15
                    ' is never looked up in the list.
                    Dim strMessage As String
                    Dim strCaption As String
                    Dim vResult As DialogResult
                    ' Same text as the duplicate case, since the user cannot tell the two apart
                    ' from the message.
                    strMessage = "This number is not valid for column B. Either the number is not between 01 and 15 or this number already exists in the column."
                    strCaption = "Number Not Valid!"

                    vResult = MessageBox.Show(strMessage, strCaption, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    ' Same restore as the duplicate branch. strCard4B is not changed.
                    cControl.Text = number
                    lblCard1B.Focus()

                End If

            End If

            'Column I
            If cControl.Name.Contains("rtbCard4I") Then
                'Retrieves the Card Value 
                strResult = cControl.Text

                'We convert value to a integer so that it can be assigned to the card. 
                iCardNum = CellTextToNumber(strResult)

                If iCardNum >= 16 And iCardNum <= 30 Then
                    'Check if the number already exsits on the Card. 
                    If strCard4I.Contains(CType(iCardNum, String)) = False Then
                        'Locate the index of the number being sampled that the user wishes to replace. 
                        Dim iIndex As Integer
                        ' Same lookup as column B. The old value, normalised through CInt, must be
                        ' present in strCard4I, or the assignment throws.
                        iIndex = strCard4I.IndexOf(CType(CInt(number), String))

                        'Now populate the List at the above index with the user entry. 
                        strCard4I(iIndex) = CType(iCardNum, String)

                        'Now convert the user entry into a string
                        cControl.Text = strResult
                    Else

                        Dim strMessage As String
                        Dim strCaption As String
                        Dim vResult As DialogResult
                        strMessage = "This number is not valid for column I. Either the number is not between 16 and 30 or this number already exists in the column."
                        strCaption = "Number Not Valid!"

                        vResult = MessageBox.Show(strMessage, strCaption, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

                        ' Restores the old text. strCard4I keeps its previous contents.
                        cControl.Text = number
                        lblCard1B.Focus()
                    End If
                Else

                    Dim strMessage As String
                    Dim strCaption As String
                    Dim vResult As DialogResult
                    strMessage = "This number is not valid for column I. Either the number is not between 16 and 30 or this number already exists in the column."
                    strCaption = "Number Not Valid!"

                    vResult = MessageBox.Show(strMessage, strCaption, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    ' Out of range for I. Nothing is written to the list.
                    cControl.Text = number
                    lblCard1B.Focus()

                End If

            End If

            'Column N
            If cControl.Name.Contains("rtbCard4N") Then
                'Retrieves the Card Value 
                strResult = cControl.Text
                'We convert value to a integer so that it can be assigned to the card. 
                iCardNum = CellTextToNumber(strResult)
                ' Column N is k=3, so it accepts 31 to 45 inclusive. Every box matched to this
                ' column goes through this check.
                If iCardNum >= 31 And iCardNum <= 45 Then
                    'Check if the number already exsits on the Card. 
                    If strCard4N.Contains(CType(iCardNum, String)) = False Then
                        'Locate the index of the number being sampled that the user wishes to replace. 
                        Dim iIndex As Integer

                        ' The old value must be present in strCard4N, or the index is -1 and the
                        ' assignment throws.
                        iIndex = strCard4N.IndexOf(CType(CInt(number), String))

                        'Now populate the List at the above index with the user entry. 
                        strCard4N(iIndex) = CType(iCardNum, String)

                        'Now convert the user entry into a string
                        cControl.Text = strResult
                    Else

                        Dim strMessage As String
                        Dim strCaption As String
                        Dim vResult As DialogResult
                        strMessage = "This number is not valid for column N. Either the number is not between 31 and 45 or this number already exists in the column."
                        strCaption = "Number Not Valid!"

                        vResult = MessageBox.Show(strMessage, strCaption, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

                        ' Restores the old text. strCard4N keeps its previous contents.
                        cControl.Text = number
                        lblCard1B.Focus()
                    End If
                Else

                    Dim strMessage As String
                    Dim strCaption As String
                    Dim vResult As DialogResult
                    strMessage = "This number is not valid for column N. Either the number is not between 31 and 45 or this number already exists in the column."
                    strCaption = "Number Not Valid!"

                    vResult = MessageBox.Show(strMessage, strCaption, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    ' Out of range for N. Nothing is written to the list.
                    cControl.Text = number
                    lblCard1B.Focus()
                End If

            End If

            'Column G
            If cControl.Name.Contains("rtbCard4G") Then
                'Retrieves the Card Value 
                strResult = cControl.Text
                'We convert value to a integer so that it can be assigned to the card. 
                iCardNum = CellTextToNumber(strResult)
                ' Column G is k=4, so it accepts 46 to 60 inclusive.
                If iCardNum >= 46 And iCardNum <= 60 Then
                    'Check if the number already exsits on the Card. 
                    If strCard4G.Contains(CType(iCardNum, String)) = False Then
                        'Locate the index of the number being sampled that the user wishes to replace. 
                        Dim iIndex As Integer
                        ' The old value must be present in strCard4G, or the assignment throws.
                        iIndex = strCard4G.IndexOf(CType(CInt(number), String))

                        'Now populate the List at the above index with the user entry. 
                        strCard4G(iIndex) = CType(iCardNum, String)

                        'Now convert the user entry into a string
                        cControl.Text = strResult
                    Else

                        Dim strMessage As String
                        Dim strCaption As String
                        Dim vResult As DialogResult
                        strMessage = "This number is not valid for column G. Either the number is not between 46 and 60 or this number already exists in the column."
                        strCaption = "Number Not Valid!"

                        vResult = MessageBox.Show(strMessage, strCaption, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

                        ' Restores the old text. strCard4G keeps its previous contents.
                        cControl.Text = number
                        lblCard1B.Focus()
                    End If
                Else

                    Dim strMessage As String
                    Dim strCaption As String
                    Dim vResult As DialogResult
                    strMessage = "This number is not valid for column G. Either the number is not between 46 and 60 or this number already exists in the column."
                    strCaption = "Number Not Valid!"

                    vResult = MessageBox.Show(strMessage, strCaption, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    ' Out of range for G. Nothing is written to the list.
                    cControl.Text = number
                    lblCard1B.Focus()
                End If

            End If

            'Column O
            If cControl.Name.Contains("rtbCard4O") Then
                'Retrieves the Card Value 
                strResult = cControl.Text
                'We convert value to a integer so that it can be assigned to the card. 
                iCardNum = CellTextToNumber(strResult)
                ' Column O is k=5, so it accepts 61 to 75 inclusive, the top of the 75-number
                ' range.
                If iCardNum >= 61 And iCardNum <= 75 Then
                    'Check if the number already exsits on the Card. 
                    If strCard4O.Contains(CType(iCardNum, String)) = False Then
                        'Locate the index of the number being sampled that the user wishes to replace. 
                        Dim iIndex As Integer
                        ' The old value must be present in strCard4O, or the assignment throws.
                        iIndex = strCard4O.IndexOf(CType(CInt(number), String))

                        'Now populate the List at the above index with the user entry. 
                        strCard4O(iIndex) = CType(iCardNum, String)

                        'Now convert the user entry into a string
                        cControl.Text = strResult
                    Else

                        Dim strMessage As String
                        Dim strCaption As String
                        Dim vResult As DialogResult
                        strMessage = "This number is not valid for column O. Either the number is not between 61 and 75 or this number already exists in the column."
                        strCaption = "Number Not Valid!"

                        vResult = MessageBox.Show(strMessage, strCaption, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                        ' Restores the old text. strCard4O keeps its previous contents.
                        cControl.Text = number
                        lblCard1B.Focus()
                    End If
                Else

                    Dim strMessage As String
                    Dim strCaption As String
                    Dim vResult As DialogResult
                    strMessage = "This number is not valid for column O. Either the number is not between 61 and 75 or this number already exists in the column."
                    strCaption = "Number Not Valid!"

                    vResult = MessageBox.Show(strMessage, strCaption, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

                    ' Out of range for O. Nothing is written to the list.
                    cControl.Text = number
                    lblCard1B.Focus()
                End If
            End If

            'Give Focus back to B
            lblCard1B.Focus()

        End If

    End Sub

    ''' <summary>
    ''' Same rules as card 4, applied to boxes whose names contain "rtbCard5" plus a column letter
    ''' and to the strCard5 lists. Ranges, lookup by old value, restore on failure and the focus
    ''' move all match card 4.
    ''' </summary>
    Private Sub PopulateNumberOnCard5(ByVal cControl As RichTextBox)

        'Variable to hold the Card Number 
        Dim iCardNum As Integer
        Dim strResult As String

        ' Unchanged text skips all work. Restored boxes stop here on a repeat call.
        If number <> cControl.Text Then

            'Column B
            If cControl.Name.Contains("rtbCard5B") Then
                'Retrieves the Card Value 
                strResult = cControl.Text

                'We convert value to a integer so that it can be assigned to the card. 
                iCardNum = CellTextToNumber(strResult)

                ' B range is 1 to 15. CInt has already rounded fractional text, and text that is
                ' not numeric is tested as 0.
                If iCardNum >= 1 And iCardNum <= 15 Then
                    'Check if the number already exsits on the Card, 
                    If strCard5B.Contains(CType(iCardNum, String)) = False Then
                        'Locate the index of the number being sampled that the user wishes to replace. 
                        Dim iIndex As Integer
                        ' The old value is looked up in its no-leading-zero form. If it is absent
                        ' from strCard5B, the index is -1 and the assignment throws.
                        iIndex = strCard5B.IndexOf(CType(CInt(number), String))

                        'Now populate the List at the above index with the user entry.  
                        strCard5B(iIndex) = CType(iCardNum, String)
                        'Now convert the user entry into a string 

                        cControl.Text = strResult
                    Else

                        Dim strMessage As String
                        Dim strCaption As String
                        Dim vResult As DialogResult
                        strMessage = "This number is not valid for column B. Either the number is not between 01 and 15 or this number already exists in the column."
                        strCaption = "Number Not Valid!"

                        vResult = MessageBox.Show(strMessage, strCaption, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                        ' Restores the old value. strCard5B is unchanged on this path.
                        cControl.Text = number
                        lblCard1B.Focus()
                    End If
                Else

                    Dim strMessage As String
                    Dim strCaption As String
                    Dim vResult As DialogResult
                    strMessage = "This number is not valid for column B. Either the number is not between 01 and 15 or this number already exists in the column."
                    strCaption = "Number Not Valid!"

                    vResult = MessageBox.Show(strMessage, strCaption, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    ' Out of range. The list is not consulted or changed.
                    cControl.Text = number
                    lblCard1B.Focus()

                End If

            End If

            'Column I
            If cControl.Name.Contains("rtbCard5I") Then
                'Retrieves the Card Value 
                strResult = cControl.Text

                'We convert value to a integer so that it can be assigned to the card. 
                iCardNum = CellTextToNumber(strResult)

                If iCardNum >= 16 And iCardNum <= 30 Then
                    'Check if the number already exsits on the Card. 
                    If strCard5I.Contains(CType(iCardNum, String)) = False Then
                        'Locate the index of the number being sampled that the user wishes to replace. 
                        Dim iIndex As Integer
                        ' The old value must be in strCard5I, or the assignment throws.
                        iIndex = strCard5I.IndexOf(CType(CInt(number), String))

                        'Now populate the List at the above index with the user entry. 
                        strCard5I(iIndex) = CType(iCardNum, String)

                        'Now convert the user entry into a string
                        cControl.Text = strResult
                    Else

                        Dim strMessage As String
                        Dim strCaption As String
                        Dim vResult As DialogResult
                        strMessage = "This number is not valid for column I. Either the number is not between 16 and 30 or this number already exists in the column."
                        strCaption = "Number Not Valid!"

                        vResult = MessageBox.Show(strMessage, strCaption, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

                        ' Restores the old value. strCard5I is unchanged.
                        cControl.Text = number
                        lblCard1B.Focus()
                    End If
                Else

                    Dim strMessage As String
                    Dim strCaption As String
                    Dim vResult As DialogResult
                    strMessage = "This number is not valid for column I. Either the number is not between 16 and 30 or this number already exists in the column."
                    strCaption = "Number Not Valid!"

                    vResult = MessageBox.Show(strMessage, strCaption, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    cControl.Text = number
                    lblCard1B.Focus()

                End If

            End If

            'Column N
            If cControl.Name.Contains("rtbCard5N") Then
                'Retrieves the Card Value 
                strResult = cControl.Text
                'We convert value to a integer so that it can be assigned to the card. 
                iCardNum = CellTextToNumber(strResult)
                ' N range is 31 to 45.
                If iCardNum >= 31 And iCardNum <= 45 Then
                    'Check if the number already exsits on the Card. 
                    If strCard5N.Contains(CType(iCardNum, String)) = False Then
                        'Locate the index of the number being sampled that the user wishes to replace. 
                        Dim iIndex As Integer

                        ' The old value must be in strCard5N, or the assignment throws.
                        iIndex = strCard5N.IndexOf(CType(CInt(number), String))

                        'Now populate the List at the above index with the user entry. 
                        strCard5N(iIndex) = CType(iCardNum, String)

                        'Now convert the user entry into a string
                        cControl.Text = strResult
                    Else

                        Dim strMessage As String
                        Dim strCaption As String
                        Dim vResult As DialogResult
                        strMessage = "This number is not valid for column N. Either the number is not between 31 and 45 or this number already exists in the column."
                        strCaption = "Number Not Valid!"

                        vResult = MessageBox.Show(strMessage, strCaption, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

                        ' Restores the old value. strCard5N is unchanged.
                        cControl.Text = number
                        lblCard1B.Focus()
                    End If
                Else

                    Dim strMessage As String
                    Dim strCaption As String
                    Dim vResult As DialogResult
                    strMessage = "This number is not valid for column N. Either the number is not between 31 and 45 or this number already exists in the column."
                    strCaption = "Number Not Valid!"

                    vResult = MessageBox.Show(strMessage, strCaption, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    cControl.Text = number
                    lblCard1B.Focus()
                End If

            End If

            'Column G
            If cControl.Name.Contains("rtbCard5G") Then
                'Retrieves the Card Value 
                strResult = cControl.Text
                'We convert value to a integer so that it can be assigned to the card. 
                iCardNum = CellTextToNumber(strResult)
                ' G range is 46 to 60.
                If iCardNum >= 46 And iCardNum <= 60 Then
                    'Check if the number already exsits on the Card. 
                    If strCard5G.Contains(CType(iCardNum, String)) = False Then
                        'Locate the index of the number being sampled that the user wishes to replace. 
                        Dim iIndex As Integer
                        ' The old value must be in strCard5G, or the assignment throws.
                        iIndex = strCard5G.IndexOf(CType(CInt(number), String))

                        'Now populate the List at the above index with the user entry. 
                        strCard5G(iIndex) = CType(iCardNum, String)

                        'Now convert the user entry into a string
                        cControl.Text = strResult
                    Else

                        Dim strMessage As String
                        Dim strCaption As String
                        Dim vResult As DialogResult
                        strMessage = "This number is not valid for column G. Either the number is not between 46 and 60 or this number already exists in the column."
                        strCaption = "Number Not Valid!"

                        vResult = MessageBox.Show(strMessage, strCaption, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

                        ' Restores the old value. strCard5G is unchanged.
                        cControl.Text = number
                        lblCard1B.Focus()
                    End If
                Else

                    Dim strMessage As String
                    Dim strCaption As String
                    Dim vResult As DialogResult
                    strMessage = "This number is not valid for column G. Either the number is not between 46 and 60 or this number already exists in the column."
                    strCaption = "Number Not Valid!"

                    vResult = MessageBox.Show(strMessage, strCaption, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    cControl.Text = number
                    lblCard1B.Focus()
                End If

            End If

            'Column O
            If cControl.Name.Contains("rtbCard5O") Then
                'Retrieves the Card Value 
                strResult = cControl.Text
                'We convert value to a integer so that it can be assigned to the card. 
                iCardNum = CellTextToNumber(strResult)
                ' O range is 61 to 75.
                If iCardNum >= 61 And iCardNum <= 75 Then
                    'Check if the number already exsits on the Card. 
                    If strCard5O.Contains(CType(iCardNum, String)) = False Then
                        'Locate the index of the number being sampled that the user wishes to replace. 
                        Dim iIndex As Integer
                        ' The old value must be in strCard5O, or the assignment throws.
                        iIndex = strCard5O.IndexOf(CType(CInt(number), String))

                        'Now populate the List at the above index with the user entry. 
                        strCard5O(iIndex) = CType(iCardNum, String)

                        'Now convert the user entry into a string
                        cControl.Text = strResult
                    Else

                        Dim strMessage As String
                        Dim strCaption As String
                        Dim vResult As DialogResult
                        strMessage = "This number is not valid for column O. Either the number is not between 61 and 75 or this number already exists in the column."
                        strCaption = "Number Not Valid!"

                        vResult = MessageBox.Show(strMessage, strCaption, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                        ' Restores the old value. strCard5O is unchanged.
                        cControl.Text = number
                        lblCard1B.Focus()
                    End If
                Else

                    Dim strMessage As String
                    Dim strCaption As String
                    Dim vResult As DialogResult
                    strMessage = "This number is not valid for column O. Either the number is not between 61 and 75 or this number already exists in the column."
                    strCaption = "Number Not Valid!"

                    vResult = MessageBox.Show(strMessage, strCaption, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

                    cControl.Text = number
                    lblCard1B.Focus()
                End If
            End If

            'Give Focus back to B
            lblCard1B.Focus()

        End If

    End Sub

    ''' <summary>
    ''' Same rules as card 4, applied to boxes whose names contain "rtbCard6" plus a column letter
    ''' and to the strCard6 lists. Focus still goes to lblCard1B.
    ''' </summary>
    Private Sub PopulateNumberOnCard6(ByVal cControl As RichTextBox)

        'Variable to hold the Card Number 
        Dim iCardNum As Integer
        Dim strResult As String

        ' Unchanged text skips all work. Restored boxes stop here on a repeat call.
        If number <> cControl.Text Then

            'Column B
            If cControl.Name.Contains("rtbCard6B") Then
                'Retrieves the Card Value 
                strResult = cControl.Text

                'We convert value to a integer so that it can be assigned to the card. 
                iCardNum = CellTextToNumber(strResult)

                ' B range is 1 to 15. CInt has already rounded fractional text, and text that is
                ' not numeric is tested as 0.
                If iCardNum >= 1 And iCardNum <= 15 Then
                    'Check if the number already exsits on the Card, 
                    If strCard6B.Contains(CType(iCardNum, String)) = False Then
                        'Locate the index of the number being sampled that the user wishes to replace. 
                        Dim iIndex As Integer
                        ' The old value is looked up in its no-leading-zero form. If it is absent
                        ' from strCard6B, the index is -1 and the assignment throws.
                        iIndex = strCard6B.IndexOf(CType(CInt(number), String))

                        'Now populate the List at the above index with the user entry.  
                        strCard6B(iIndex) = CType(iCardNum, String)
                        'Now convert the user entry into a string 

                        cControl.Text = strResult
                    Else

                        Dim strMessage As String
                        Dim strCaption As String
                        Dim vResult As DialogResult
                        strMessage = "This number is not valid for column B. Either the number is not between 01 and 15 or this number already exists in the column."
                        strCaption = "Number Not Valid!"

                        vResult = MessageBox.Show(strMessage, strCaption, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                        ' Restores the old value. strCard6B is unchanged on this path.
                        cControl.Text = number
                        lblCard1B.Focus()
                    End If
                Else

                    Dim strMessage As String
                    Dim strCaption As String
                    Dim vResult As DialogResult
                    strMessage = "This number is not valid for column B. Either the number is not between 01 and 15 or this number already exists in the column."
                    strCaption = "Number Not Valid!"

                    vResult = MessageBox.Show(strMessage, strCaption, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    ' Out of range. The list is not consulted or changed.
                    cControl.Text = number
                    lblCard1B.Focus()

                End If

            End If

            'Column I
            If cControl.Name.Contains("rtbCard6I") Then
                'Retrieves the Card Value 
                strResult = cControl.Text

                'We convert value to a integer so that it can be assigned to the card. 
                iCardNum = CellTextToNumber(strResult)

                If iCardNum >= 16 And iCardNum <= 30 Then
                    'Check if the number already exsits on the Card. 
                    If strCard6I.Contains(CType(iCardNum, String)) = False Then
                        'Locate the index of the number being sampled that the user wishes to replace. 
                        Dim iIndex As Integer
                        ' The old value must be in strCard6I, or the assignment throws.
                        iIndex = strCard6I.IndexOf(CType(CInt(number), String))

                        'Now populate the List at the above index with the user entry. 
                        strCard6I(iIndex) = CType(iCardNum, String)

                        'Now convert the user entry into a string
                        cControl.Text = strResult
                    Else

                        Dim strMessage As String
                        Dim strCaption As String
                        Dim vResult As DialogResult
                        strMessage = "This number is not valid for column I. Either the number is not between 16 and 30 or this number already exists in the column."
                        strCaption = "Number Not Valid!"

                        vResult = MessageBox.Show(strMessage, strCaption, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

                        ' Restores the old value. strCard6I is unchanged.
                        cControl.Text = number
                        lblCard1B.Focus()
                    End If
                Else

                    Dim strMessage As String
                    Dim strCaption As String
                    Dim vResult As DialogResult
                    strMessage = "This number is not valid for column I. Either the number is not between 16 and 30 or this number already exists in the column."
                    strCaption = "Number Not Valid!"

                    vResult = MessageBox.Show(strMessage, strCaption, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    cControl.Text = number
                    lblCard1B.Focus()

                End If

            End If

            'Column N
            If cControl.Name.Contains("rtbCard6N") Then
                'Retrieves the Card Value 
                strResult = cControl.Text
                'We convert value to a integer so that it can be assigned to the card. 
                iCardNum = CellTextToNumber(strResult)
                ' N range is 31 to 45.
                If iCardNum >= 31 And iCardNum <= 45 Then
                    'Check if the number already exsits on the Card. 
                    If strCard6N.Contains(CType(iCardNum, String)) = False Then
                        'Locate the index of the number being sampled that the user wishes to replace. 
                        Dim iIndex As Integer

                        ' The old value must be in strCard6N, or the assignment throws.
                        iIndex = strCard6N.IndexOf(CType(CInt(number), String))

                        'Now populate the List at the above index with the user entry. 
                        strCard6N(iIndex) = CType(iCardNum, String)

                        'Now convert the user entry into a string
                        cControl.Text = strResult
                    Else

                        Dim strMessage As String
                        Dim strCaption As String
                        Dim vResult As DialogResult
                        strMessage = "This number is not valid for column N. Either the number is not between 31 and 45 or this number already exists in the column."
                        strCaption = "Number Not Valid!"

                        vResult = MessageBox.Show(strMessage, strCaption, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

                        ' Restores the old value. strCard6N is unchanged.
                        cControl.Text = number
                        lblCard1B.Focus()
                    End If
                Else

                    Dim strMessage As String
                    Dim strCaption As String
                    Dim vResult As DialogResult
                    strMessage = "This number is not valid for column N. Either the number is not between 31 and 45 or this number already exists in the column."
                    strCaption = "Number Not Valid!"

                    vResult = MessageBox.Show(strMessage, strCaption, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    cControl.Text = number
                    lblCard1B.Focus()
                End If

            End If

            'Column G
            If cControl.Name.Contains("rtbCard6G") Then
                'Retrieves the Card Value 
                strResult = cControl.Text
                'We convert value to a integer so that it can be assigned to the card. 
                iCardNum = CellTextToNumber(strResult)
                ' G range is 46 to 60.
                If iCardNum >= 46 And iCardNum <= 60 Then
                    'Check if the number already exsits on the Card. 
                    If strCard6G.Contains(CType(iCardNum, String)) = False Then
                        'Locate the index of the number being sampled that the user wishes to replace. 
                        Dim iIndex As Integer
                        ' The old value must be in strCard6G, or the assignment throws.
                        iIndex = strCard6G.IndexOf(CType(CInt(number), String))

                        'Now populate the List at the above index with the user entry. 
                        strCard6G(iIndex) = CType(iCardNum, String)

                        'Now convert the user entry into a string
                        cControl.Text = strResult
                    Else

                        Dim strMessage As String
                        Dim strCaption As String
                        Dim vResult As DialogResult
                        strMessage = "This number is not valid for column G. Either the number is not between 46 and 60 or this number already exists in the column."
                        strCaption = "Number Not Valid!"

                        vResult = MessageBox.Show(strMessage, strCaption, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

                        ' Restores the old value. strCard6G is unchanged.
                        cControl.Text = number
                        lblCard1B.Focus()
                    End If
                Else

                    Dim strMessage As String
                    Dim strCaption As String
                    Dim vResult As DialogResult
                    strMessage = "This number is not valid for column G. Either the number is not between 46 and 60 or this number already exists in the column."
                    strCaption = "Number Not Valid!"

                    vResult = MessageBox.Show(strMessage, strCaption, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    cControl.Text = number
                    lblCard1B.Focus()
                End If

            End If

            'Column O
            If cControl.Name.Contains("rtbCard6O") Then
                'Retrieves the Card Value 
                strResult = cControl.Text
                'We convert value to a integer so that it can be assigned to the card. 
                iCardNum = CellTextToNumber(strResult)
                ' O range is 61 to 75.
                If iCardNum >= 61 And iCardNum <= 75 Then
                    'Check if the number already exsits on the Card. 
                    If strCard6O.Contains(CType(iCardNum, String)) = False Then
                        'Locate the index of the number being sampled that the user wishes to replace. 
                        Dim iIndex As Integer
                        ' The old value must be in strCard6O, or the assignment throws.
                        iIndex = strCard6O.IndexOf(CType(CInt(number), String))

                        'Now populate the List at the above index with the user entry. 
                        strCard6O(iIndex) = CType(iCardNum, String)

                        'Now convert the user entry into a string
                        cControl.Text = strResult
                    Else

                        Dim strMessage As String
                        Dim strCaption As String
                        Dim vResult As DialogResult
                        strMessage = "This number is not valid for column O. Either the number is not between 61 and 75 or this number already exists in the column."
                        strCaption = "Number Not Valid!"

                        vResult = MessageBox.Show(strMessage, strCaption, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                        ' Restores the old value. strCard6O is unchanged.
                        cControl.Text = number
                        lblCard1B.Focus()
                    End If
                Else

                    Dim strMessage As String
                    Dim strCaption As String
                    Dim vResult As DialogResult
                    strMessage = "This number is not valid for column O. Either the number is not between 61 and 75 or this number already exists in the column."
                    strCaption = "Number Not Valid!"

                    vResult = MessageBox.Show(strMessage, strCaption, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

                    cControl.Text = number
                    lblCard1B.Focus()
                End If
            End If

            'Give Focus back to B
            lblCard1B.Focus()

        End If

    End Sub

#End Region

End Class
