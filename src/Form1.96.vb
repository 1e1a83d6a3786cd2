' Menu handlers for cards 8, 9 and 10 act only on a card whose label reads "Card Registered". They
' set that card's cells back to grey and swap its RichTextBox handlers from TransferToLabel and
' ChangeColor to DoubleClicked and rtbCard1B1_Click. Whatever the card's state, they then reset
' shared game state such as the timer, flags and the count of 75 numbers left. The Regenerate
' variants then repopulate the card, and the Maintain variants keep its numbers. Buttons and menu
' items send fixed phrases through DapiSpeak or DapiESP, and the literal "Host" in RichTextBox2
' counts as no host. NewButtonActive surrounds DapiIsButtonActive with RenameToVzones, which adds
' "VZones " to matching window titles and records their handles, and UndoRenameVzones, which
' strips that prefix again using only that handle list.
Imports System.Media
Imports Microsoft.Win32

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Clears card 8 and resets the game, then fills card 8 with fresh numbers through
    ''' PopulateRandomNumberOnCard8 when its label reads "Register Card 8".
    ''' </summary>
    Private Sub ClearCard8AndRegenerateNumbersToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ClearCard8AndRegenerateNumbersToolStripMenuItem.Click
        ' The loop runs once, with objNum = 8, so the body can build control names from the card
        ' number.
        For objNum = 8 To 8
            ' Only a registered card is cleared. Find returns an array, so indexing (0) throws if
            ' no control has this name.
            If Me.Controls.Find("lblRegisterCard" & objNum, True)(0).Text = "Card Registered" Then
                For RowNumber = 1 To 5
                    ' Cell names follow rtbCard<card><column><row>, for example rtbCard8B1 to
                    ' rtbCard8O5, and Find also searches nested containers.
                    Dim rtbB As Control = Me.Controls.Find("rtbCard" & objNum & "B" & RowNumber, True)(0)
                    Dim rtbI As Control = Me.Controls.Find("rtbCard" & objNum & "I" & RowNumber, True)(0)
                    Dim rtbN As Control = Me.Controls.Find("rtbCard" & objNum & "N" & RowNumber, True)(0)
                    Dim rtbG As Control = Me.Controls.Find("rtbCard" & objNum & "G" & RowNumber, True)(0)
                    Dim rtbO As Control = Me.Controls.Find("rtbCard" & objNum & "O" & RowNumber, True)(0)

                    ' FromArgb(&HFFA0A0A0) is opaque grey, with 160 in each of the red, green and
                    ' blue channels. The B, I, G and O cells always get it.
                    rtbB.BackColor = Color.FromArgb(&HFFA0A0A0)
                    rtbI.BackColor = Color.FromArgb(&HFFA0A0A0)

                    ' Only a DodgerBlue N3 cell changes here. For example, if rtbCard8N3 is
                    ' DodgerBlue, both its back and fore colours become Red, which hides its text.
                    If rtbN.BackColor = Color.DodgerBlue AndAlso RowNumber = 3 Then
                        rtbN.BackColor = Color.Red
                        rtbN.ForeColor = Color.Red
                    End If

                    ' Every N cell except N3 turns grey, so the centre cell keeps whatever colour
                    ' the previous check left it.
                    If Not rtbN.Name.Equals("rtbCard" & objNum & "N3") Then
                        rtbN.BackColor = Color.FromArgb(&HFFA0A0A0)
                    End If

                    rtbG.BackColor = Color.FromArgb(&HFFA0A0A0)
                    rtbO.BackColor = Color.FromArgb(&HFFA0A0A0)
                    ' The label is reset on each of the five rows. After the loop it reads
                    ' "Register Card 8", the text the repopulate check below compares against.
                    Dim lbl As Control = Me.Controls.Find("lblRegisterCard" & objNum, True)(0)
                    lbl.Text = "Register Card " & objNum
                    lbl.ForeColor = Color.White
                Next
                ' Zeroes this card's slot in arrInt.
                arrInt(objNum) = 0
                ComboBoxBingoGame.SelectedIndex = 0
                ComboBoxJackpotGame.SelectedIndex = 0
                ' These lists belong to the form, not to card 8, so clearing one card empties them
                ' for every card.
                strTwo.Clear()
                strThree.Clear()
                eighteenSpotArr.Clear()
                twoLineArr.Clear()
                threeLineArr.Clear()
                innerArr.Clear()
                outsideArr.Clear()
                ' Me.Controls holds only the form's direct children, unlike the recursive Find
                ' above, so cells inside a container are not visited here.
                For Each ctrl As Control In Me.Controls
                    If TypeOf ctrl Is RichTextBox Then
                        ' Matches any name containing "rtbCard8". That includes all 25 cells, plus
                        ' any other RichTextBox whose name starts the same way.
                        If ctrl.Name.Contains("rtbCard" & objNum) Then

                            ' Removing and then adding moves double-click from TransferToLabel to
                            ' DoubleClicked and click from ChangeColor to rtbCard1B1_Click.
                            RemoveHandler ctrl.DoubleClick, AddressOf TransferToLabel
                            AddHandler ctrl.DoubleClick, AddressOf DoubleClicked
                            RemoveHandler ctrl.Click, AddressOf ChangeColor
                            AddHandler ctrl.Click, AddressOf rtbCard1B1_Click

                        End If
                    End If
                Next
                flagBingo = False

            End If
        Next
        ' Everything from here on runs even when the card was not registered. It stops
        ' auto-marking and restores the count of numbers left.
        rtbChatLength = 0
        Timer1.Stop()
        btnActivateAutoMark.Text = "Activate Auto"
        btnActivateAutoMark.BackColor = SystemColors.Control
        ' The integer 75 is converted implicitly to the label text "75", and leftNumbers is set to
        ' the same value.
        lblNumbersLeft.Text = 75
        leftNumbers = 75
        flagBingo = False
        flagJackpot = False
        blockNumber = ""
        afterBingoCount = 0
        ' The label reads this text both right after a clear and when the card was never
        ' registered, so either case gets new numbers. Any other label text skips the repopulate.
        If lblRegisterCard8.Text = "Register Card 8" Then
            PopulateRandomNumberOnCard8()
        End If
    End Sub
    ''' <summary>
    ''' Runs the same clear and reset for card 9 but never calls the populate routine, so the card's
    ''' numbers stay as they are.
    ''' </summary>
    Private Sub ClearCard9AndMaintainNumbersToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ClearCard9AndMaintainNumbersToolStripMenuItem.Click
        For objNum = 9 To 9
            If Me.Controls.Find("lblRegisterCard" & objNum, True)(0).Text = "Card Registered" Then
                For RowNumber = 1 To 5
                    Dim rtbB As Control = Me.Controls.Find("rtbCard" & objNum & "B" & RowNumber, True)(0)
                    Dim rtbI As Control = Me.Controls.Find("rtbCard" & objNum & "I" & RowNumber, True)(0)
                    ' The N column is fetched on every row, but only rtbCard9N3 gets special
                    ' handling below.
                    Dim rtbN As Control = Me.Controls.Find("rtbCard" & objNum & "N" & RowNumber, True)(0)
                    Dim rtbG As Control = Me.Controls.Find("rtbCard" & objNum & "G" & RowNumber, True)(0)
                    Dim rtbO As Control = Me.Controls.Find("rtbCard" & objNum & "O" & RowNumber, True)(0)

                    rtbB.BackColor = Color.FromArgb(&HFFA0A0A0)
                    rtbI.BackColor = Color.FromArgb(&HFFA0A0A0)

                    ' A DodgerBlue centre cell on card 9 turns fully red, back and fore.
                    If rtbN.BackColor = Color.DodgerBlue AndAlso RowNumber = 3 Then
                        rtbN.BackColor = Color.Red
                        rtbN.ForeColor = Color.Red
                    End If

                    If Not rtbN.Name.Equals("rtbCard" & objNum & "N3") Then
                        rtbN.BackColor = Color.FromArgb(&HFFA0A0A0)
                    End If

                    rtbG.BackColor = Color.FromArgb(&HFFA0A0A0)
                    rtbO.BackColor = Color.FromArgb(&HFFA0A0A0)
                    Dim lbl As Control = Me.Controls.Find("lblRegisterCard" & objNum, True)(0)
                    lbl.Text = "Register Card " & objNum
                    lbl.ForeColor = Color.White
                Next
                ' Zeroes card 9's slot in arrInt.
                arrInt(objNum) = 0
                ComboBoxBingoGame.SelectedIndex = 0
                ComboBoxJackpotGame.SelectedIndex = 0
                strTwo.Clear()
                strThree.Clear()
                eighteenSpotArr.Clear()
                twoLineArr.Clear()
                threeLineArr.Clear()
                innerArr.Clear()
                outsideArr.Clear()
                ' Only direct children of the form have their handlers swapped.
                For Each ctrl As Control In Me.Controls
                    If TypeOf ctrl Is RichTextBox Then
                        If ctrl.Name.Contains("rtbCard" & objNum) Then

                            RemoveHandler ctrl.DoubleClick, AddressOf TransferToLabel
                            AddHandler ctrl.DoubleClick, AddressOf DoubleClicked
                            RemoveHandler ctrl.Click, AddressOf ChangeColor
                            AddHandler ctrl.Click, AddressOf rtbCard1B1_Click

                        End If
                    End If
                Next
                flagBingo = False
            End If
        Next
        ' This reset runs whether or not card 9 was registered.
        rtbChatLength = 0
        Timer1.Stop()
        btnActivateAutoMark.Text = "Activate Auto"
        btnActivateAutoMark.BackColor = SystemColors.Control
        lblNumbersLeft.Text = 75
        leftNumbers = 75
        flagBingo = False
        flagJackpot = False
        blockNumber = ""
        afterBingoCount = 0
    End Sub
    ''' <summary>
    ''' Card 9 version of the clear-and-regenerate handler. Its final check calls
    ''' PopulateRandomNumberOnCard9.
    ''' </summary>
    Private Sub ClearCard9AndRegenerateNumbersToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ClearCard9AndRegenerateNumbersToolStripMenuItem.Click
        For objNum = 9 To 9
            If Me.Controls.Find("lblRegisterCard" & objNum, True)(0).Text = "Card Registered" Then
                For RowNumber = 1 To 5
                    Dim rtbB As Control = Me.Controls.Find("rtbCard" & objNum & "B" & RowNumber, True)(0)
                    Dim rtbI As Control = Me.Controls.Find("rtbCard" & objNum & "I" & RowNumber, True)(0)
                    Dim rtbN As Control = Me.Controls.Find("rtbCard" & objNum & "N" & RowNumber, True)(0)
                    Dim rtbG As Control = Me.Controls.Find("rtbCard" & objNum & "G" & RowNumber, True)(0)
                    Dim rtbO As Control = Me.Controls.Find("rtbCard" & objNum & "O" & RowNumber, True)(0)

                    rtbB.BackColor = Color.FromArgb(&HFFA0A0A0)
                    rtbI.BackColor = Color.FromArgb(&HFFA0A0A0)

                    If rtbN.BackColor = Color.DodgerBlue AndAlso RowNumber = 3 Then
                        rtbN.BackColor = Color.Red
                        rtbN.ForeColor = Color.Red
                    End If

                    ' The grey reset skips N3 by comparing names, so a red or untouched centre
                    ' cell keeps its colour.
                    If Not rtbN.Name.Equals("rtbCard" & objNum & "N3") Then
                        rtbN.BackColor = Color.FromArgb(&HFFA0A0A0)
                    End If

                    rtbG.BackColor = Color.FromArgb(&HFFA0A0A0)
                    rtbO.BackColor = Color.FromArgb(&HFFA0A0A0)
                    Dim lbl As Control = Me.Controls.Find("lblRegisterCard" & objNum, True)(0)
                    lbl.Text = "Register Card " & objNum
                    lbl.ForeColor = Color.White
                Next
                ' Zeroes card 9's slot in arrInt.
                arrInt(objNum) = 0
                ComboBoxBingoGame.SelectedIndex = 0
                ComboBoxJackpotGame.SelectedIndex = 0
                strTwo.Clear()
                strThree.Clear()
                eighteenSpotArr.Clear()
                twoLineArr.Clear()
                threeLineArr.Clear()
                innerArr.Clear()
                outsideArr.Clear()
                For Each ctrl As Control In Me.Controls
                    If TypeOf ctrl Is RichTextBox Then
                        If ctrl.Name.Contains("rtbCard" & objNum) Then

                            RemoveHandler ctrl.DoubleClick, AddressOf TransferToLabel
                            AddHandler ctrl.DoubleClick, AddressOf DoubleClicked
                            RemoveHandler ctrl.Click, AddressOf ChangeColor
                            AddHandler ctrl.Click, AddressOf rtbCard1B1_Click

                        End If
                    End If
                Next
                flagBingo = False
            End If
        Next
        rtbChatLength = 0
        Timer1.Stop()
        btnActivateAutoMark.Text = "Activate Auto"
        btnActivateAutoMark.BackColor = SystemColors.Control
        lblNumbersLeft.Text = 75
        leftNumbers = 75
        flagBingo = False
        flagJackpot = False
        blockNumber = ""
        afterBingoCount = 0
        ' This holds after a clear, because the row loop rewrote the label, and also for a card
        ' that was never registered.
        If lblRegisterCard9.Text = "Register Card 9" Then
            PopulateRandomNumberOnCard9()
        End If
    End Sub
    ''' <summary>
    ''' Card 10 version of the clear handler that keeps the numbers. The match string "rtbCard10"
    ''' cannot pick up cells of cards 1 to 9.
    ''' </summary>
    Private Sub ClearCard10AndMaintainNumbersToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ClearCard10AndMaintainNumbersToolStripMenuItem.Click
        For objNum = 10 To 10
            If Me.Controls.Find("lblRegisterCard" & objNum, True)(0).Text = "Card Registered" Then
                For RowNumber = 1 To 5
                    Dim rtbB As Control = Me.Controls.Find("rtbCard" & objNum & "B" & RowNumber, True)(0)
                    Dim rtbI As Control = Me.Controls.Find("rtbCard" & objNum & "I" & RowNumber, True)(0)
                    Dim rtbN As Control = Me.Controls.Find("rtbCard" & objNum & "N" & RowNumber, True)(0)
                    Dim rtbG As Control = Me.Controls.Find("rtbCard" & objNum & "G" & RowNumber, True)(0)
                    Dim rtbO As Control = Me.Controls.Find("rtbCard" & objNum & "O" & RowNumber, True)(0)

                    rtbB.BackColor = Color.FromArgb(&HFFA0A0A0)
                    rtbI.BackColor = Color.FromArgb(&HFFA0A0A0)

                    ' Same centre-cell rule: only a DodgerBlue N3 becomes red.
                    If rtbN.BackColor = Color.DodgerBlue AndAlso RowNumber = 3 Then
                        rtbN.BackColor = Color.Red
                        rtbN.ForeColor = Color.Red
                    End If

                    If Not rtbN.Name.Equals("rtbCard" & objNum & "N3") Then
                        rtbN.BackColor = Color.FromArgb(&HFFA0A0A0)
                    End If

                    rtbG.BackColor = Color.FromArgb(&HFFA0A0A0)
                    rtbO.BackColor = Color.FromArgb(&HFFA0A0A0)
                    Dim lbl As Control = Me.Controls.Find("lblRegisterCard" & objNum, True)(0)
                    lbl.Text = "Register Card " & objNum
                    lbl.ForeColor = Color.White
                Next
                ' Zeroes card 10's slot in arrInt.
                arrInt(objNum) = 0
                ComboBoxBingoGame.SelectedIndex = 0
                ComboBoxJackpotGame.SelectedIndex = 0
                strTwo.Clear()
                strThree.Clear()
                eighteenSpotArr.Clear()
                twoLineArr.Clear()
                threeLineArr.Clear()
                innerArr.Clear()
                outsideArr.Clear()
                For Each ctrl As Control In Me.Controls
                    If TypeOf ctrl Is RichTextBox Then
                        If ctrl.Name.Contains("rtbCard" & objNum) Then

                            RemoveHandler ctrl.DoubleClick, AddressOf TransferToLabel
                            AddHandler ctrl.DoubleClick, AddressOf DoubleClicked
                            RemoveHandler ctrl.Click, AddressOf ChangeColor
                            AddHandler ctrl.Click, AddressOf rtbCard1B1_Click

                        End If
                    End If
                Next
                flagBingo = False
            End If
        Next
        ' Resets the shared state whether or not card 10 was registered.
        rtbChatLength = 0
        Timer1.Stop()
        btnActivateAutoMark.Text = "Activate Auto"
        btnActivateAutoMark.BackColor = SystemColors.Control
        lblNumbersLeft.Text = 75
        leftNumbers = 75
        flagBingo = False
        flagJackpot = False
        blockNumber = ""
        afterBingoCount = 0
    End Sub
    ''' <summary>
    ''' Card 10 version of the clear-and-regenerate handler. It ends by calling
    ''' PopulateRandomNumberOnCard10.
    ''' </summary>
    Private Sub ClearCard10AndRegenerateNumbersToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ClearCard10AndRegenerateNumbersToolStripMenuItem.Click
        For objNum = 10 To 10
            If Me.Controls.Find("lblRegisterCard" & objNum, True)(0).Text = "Card Registered" Then
                For RowNumber = 1 To 5
                    Dim rtbB As Control = Me.Controls.Find("rtbCard" & objNum & "B" & RowNumber, True)(0)
                    Dim rtbI As Control = Me.Controls.Find("rtbCard" & objNum & "I" & RowNumber, True)(0)
                    Dim rtbN As Control = Me.Controls.Find("rtbCard" & objNum & "N" & RowNumber, True)(0)
                    Dim rtbG As Control = Me.Controls.Find("rtbCard" & objNum & "G" & RowNumber, True)(0)
                    Dim rtbO As Control = Me.Controls.Find("rtbCard" & objNum & "O" & RowNumber, True)(0)

                    rtbB.BackColor = Color.FromArgb(&HFFA0A0A0)
                    rtbI.BackColor = Color.FromArgb(&HFFA0A0A0)

                    If rtbN.BackColor = Color.DodgerBlue AndAlso RowNumber = 3 Then
                        rtbN.BackColor = Color.Red
                        rtbN.ForeColor = Color.Red
                    End If

                    If Not rtbN.Name.Equals("rtbCard" & objNum & "N3") Then
                        rtbN.BackColor = Color.FromArgb(&HFFA0A0A0)
                    End If

                    rtbG.BackColor = Color.FromArgb(&HFFA0A0A0)
                    rtbO.BackColor = Color.FromArgb(&HFFA0A0A0)
                    Dim lbl As Control = Me.Controls.Find("lblRegisterCard" & objNum, True)(0)
                    lbl.Text = "Register Card " & objNum
                    lbl.ForeColor = Color.White
                Next
                ' Zeroes card 10's slot in arrInt.
                arrInt(objNum) = 0
                ComboBoxBingoGame.SelectedIndex = 0
                ComboBoxJackpotGame.SelectedIndex = 0
                strTwo.Clear()
                strThree.Clear()
                eighteenSpotArr.Clear()
                twoLineArr.Clear()
                threeLineArr.Clear()
                innerArr.Clear()
                outsideArr.Clear()
                For Each ctrl As Control In Me.Controls
                    If TypeOf ctrl Is RichTextBox Then
                        ' Swaps handlers only on direct-child RichTextBoxes whose name contains
                        ' "rtbCard10".
                        If ctrl.Name.Contains("rtbCard" & objNum) Then

                            RemoveHandler ctrl.DoubleClick, AddressOf TransferToLabel
                            AddHandler ctrl.DoubleClick, AddressOf DoubleClicked
                            RemoveHandler ctrl.Click, AddressOf ChangeColor
                            AddHandler ctrl.Click, AddressOf rtbCard1B1_Click

                        End If
                    End If
                Next
                flagBingo = False
            End If
        Next
        rtbChatLength = 0
        Timer1.Stop()
        btnActivateAutoMark.Text = "Activate Auto"
        btnActivateAutoMark.BackColor = SystemColors.Control
        lblNumbersLeft.Text = 75
        leftNumbers = 75
        flagBingo = False
        flagJackpot = False
        blockNumber = ""
        afterBingoCount = 0
        ' The label text "Register Card 10" triggers repopulation, either after this clear or on a
        ' card that was never registered.
        If lblRegisterCard10.Text = "Register Card 10" Then
            PopulateRandomNumberOnCard10()
        End If
    End Sub

    ''' <summary>
    ''' Passes the fixed text and 5000 to DapiSpeak exactly as written, including the trailing
    ''' character.
    ''' </summary>
    Private Sub btnWTG_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnWTG.MouseClick
        DapiSpeak("WTG ´", 5000)
    End Sub
    Private Sub btnGLE_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnGLE.MouseClick
        DapiSpeak("Good Luck Everyone ´", 5000)
    End Sub
    ''' <summary>
    ''' Thanks the host named in RichTextBox2, choosing between two output calls based on
    ''' NewButtonActive(10).
    ''' </summary>
    Private Sub btnTYHost_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnTYHost.MouseClick
        Dim result As DialogResult
        ' The literal text "Host" counts as no host name. The message box result is stored but
        ' never read.
        If RichTextBox2.Text = "Host" Then
            result = MessageBox.Show("Host not found!", "Host not found!", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        Else
            ' The button stays disabled until the call returns, so repeated clicks cannot start
            ' another send during it.
            btnTYHost.Enabled = False
            ' If button 10 reports active, the host name goes inside the DapiSpeak text. Otherwise
            ' it is passed to DapiESP as its own first argument.
            If NewButtonActive(10) Then
                DapiSpeak("Thank you for hosting " & RichTextBox2.Text & " ·", 5000)
            Else
                With RichTextBox2
                    DapiESP(.Text, "Thank you for hosting ·", 5000)
                End With
            End If
            btnTYHost.Enabled = True
        End If
    End Sub
    Private Sub WTGDPWinnersToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles WTGDPWinnersToolStripMenuItem.Click
        DapiSpeak("WTG DP Winners ´", 5000)
    End Sub
    Private Sub WTGWinnersToolStripMenuItem_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles WTGWinnersToolStripMenuItem.Click
        DapiSpeak("WTG Winners ´", 5000)
    End Sub
    Private Sub GLToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GLToolStripMenuItem.Click
        DapiSpeak("Good Luck ´", 5000)
    End Sub
    Private Sub TYToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TYToolStripMenuItem.Click
        DapiSpeak("Thank You ³", 5000)
    End Sub
    Private Sub AwwwwwToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AwwwwwToolStripMenuItem.Click
        DapiSpeak("Awwwww", 5000)
    End Sub
    ''' <summary>
    ''' Queries DapiIsButtonActive while the matching windows carry the "VZones " prefix, then
    ''' restores their titles. The rename must come before the query, and the undo must follow it.
    ''' </summary>
    Private Function NewButtonActive(ByVal ButtonNumber As Int16) As Boolean
        RenameToVzones()
        ' Assigning to the function name stores the result, so the undo can run before it is
        ' returned.
        NewButtonActive = DapiIsButtonActive(ButtonNumber)
        UndoRenameVzones()
        Return NewButtonActive
    End Function
    ''' <summary>
    ''' Lists the main windows whose title starts with "MetroWo", then adds "VZones " to each of
    ''' those titles. It records every renamed handle in NamesChanged for UndoRenameVzones.
    ''' </summary>
    Private Function RenameToVzones()
        ' Both lists are cleared first, so the undo only sees handles from the latest rename.
        NamesChanged.Items.Clear()
        NamesToChange.Items.Clear()

        Dim AppName As String = "MetroWo"
        Dim hwnd As Integer
        Dim i As Integer
        Dim PrevName As String

        For Each wndw As Process In Process.GetProcesses
            PrevName = wndw.MainWindowTitle
            ' The title must be strictly longer than "MetroWo", so a title of exactly "MetroWo" is
            ' skipped.
            If PrevName.Length > AppName.Length Then
                ' Mid is 1-based, so this compares the first seven characters of the title with
                ' AppName.
                If Mid(PrevName, 1, AppName.Length) = AppName Then
                    hwnd = FindWindow(vbNullString, wndw.MainWindowTitle)
                    NamesToChange.Items.Add(wndw.MainWindowTitle)
                End If
            End If
        Next

        For i = 0 To NamesToChange.Items.Count - 1
            ' Each entry's Text holds one collected title.
            PrevName = NamesToChange.Items.Item(i).Text
            hwnd = FindWindow(vbNullString, PrevName)
            ' FindWindow returns one window per call, and a renamed window no longer matches, so
            ' the loop walks the windows sharing the title until one cannot be renamed. A title
            ' listed twice finds nothing on its second pass.
            While hwnd > 0
                If SetWindowText(hwnd, "VZones " & PrevName) = 0 Then Exit While
                ' Only windows that were actually renamed are recorded, so the undo touches
                ' nothing else.
                NamesChanged.Items.Add(hwnd)
                hwnd = FindWindow(vbNullString, PrevName)
            End While
        Next i
    End Function
    ''' <summary>
    ''' Restores each title that RenameToVzones changed by reading the current title and dropping
    ''' the first seven characters, the length of "VZones ".
    ''' </summary>
    Private Function UndoRenameVzones()

        Dim i As Integer
        Dim hwnd As Integer
        Dim PrevName As String
        Dim lResult As Long

        For i = 0 To NamesChanged.Items.Count - 1
            ' Handles are stored as item text and converted back with CInt.
            hwnd = CInt(NamesChanged.Items.Item(i).Text)

            If hwnd > 0 Then
                ' WM_GETTEXTLENGTH returns the title length in characters, excluding the
                ' terminating null.
                lResult = SendMessageByNum(hwnd, WM_GETTEXTLENGTH, 0, 0)

                ' The buffer is one character longer than the title to leave room for the null
                ' that WM_GETTEXT writes.
                PrevName = Space(lResult + 1)

                lResult = SendMessageByString(hwnd, WM_GETTEXT, lResult + 1, PrevName)

                ' Mid starting at 8 drops "VZones ". For example, "VZones MetroWoX" becomes
                ' "MetroWoX".
                PrevName = Mid(PrevName, 8)

                ' NamesChanged is not cleared here. The next call to RenameToVzones clears it.
                lResult = SetWindowText(hwnd, PrevName)
            End If
        Next i

    End Function

    ''' <summary>
    ''' Sends the BINGO banner through DapiESP to the host named in RichTextBox2, unless the text is
    ''' the "Host" placeholder.
    ''' </summary>
    Private Sub btnBingo_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnBingo.MouseClick
        Dim result As DialogResult
        If RichTextBox2.Text = "Host" Then
            result = MessageBox.Show("Host not found!", "Host not found!", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        Else
            With RichTextBox2
                DapiESP(.Text, " *** BINGO *** ", 5000)
            End With
        End If
    End Sub
    ''' <summary>
    ''' Same host check as the BINGO button, sending the JACKPOT banner instead.
    ''' </summary>
    Private Sub btnJackpot_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnJackpot.MouseClick
        Dim result As DialogResult
        If RichTextBox2.Text = "Host" Then
            result = MessageBox.Show("Host not found!", "Host not found!", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        Else
            With RichTextBox2
                DapiESP(.Text, " *** JACKPOT *** ", 5000)
            End With
        End If
    End Sub
End Class
