Imports System.Drawing
Imports System.IO
Imports System.Windows.Forms
Imports Xunit

''' <summary>
''' One test for each job of the main window, worked through its own controls.
''' </summary>
Public Class JobTests

    ''' <summary>
    ''' Reads all 250 squares with card outermost, then column, then row, so items 0 to 24 are card
    ''' 1 and item 25 is card 2's B1.
    ''' </summary>
    Function Texts(form As Form) As List(Of String)
        Return (From card In Enumerable.Range(1, 10), column In {"B", "I", "N", "G", "O"}, row In Enumerable.Range(1, 5)
                Select Box(form, "rtbCard" & card & column & row).Text).ToList()
    End Function

    ''' <summary>
    ''' The double-click must give the square focus before the new text is set; a number the form
    ''' refuses then shows a message box, which Answer catches.
    ''' </summary>
    Sub Edit(square As RichTextBox, text As String)
        Raise(square, "DoubleClick", EventArgs.Empty)
        Assert.True(square.Focused)
        square.Text = text
    End Sub

    <Fact>
    Sub EditKeepsAValidNumberAndRefusesOthers()
        Dim form = Open("Hostess: hi")
        Try
            Dim column = Enumerable.Range(1, 5).Select(Function(row) Box(form, "rtbCard1I" & row).Text).ToList()
            Dim unused = Enumerable.Range(16, 15).Select(Function(n) n.ToString()).First(Function(n) Not column.Contains(n))
            ' A null caption means no message box appeared, so the number was taken.
            Assert.Null(Answer(DialogResult.OK, Sub() Edit(form.rtbCard1I1, unused)))
            Assert.Equal(unused, form.rtbCard1I1.Text)
            For Each refused In {"45", "ab", form.rtbCard1I2.Text}
                Assert.Equal("Number Not Valid!", Answer(DialogResult.OK, Sub() Edit(form.rtbCard1I1, refused)))
                Assert.Equal(unused, form.rtbCard1I1.Text)
            Next
        Finally
            form.Dispose()
        End Try
    End Sub

    <Fact>
    Sub ClickingAListTakesTheNewestAnnouncement()
        ' The newest Hostess announcements name X Game and BlackOut. The later player line and the
        ' line without a speaker also hold announcement text, and the asserts show they do not
        ' change the choice.
        Dim form = Open("Hostess: *** Starting New Game ***", "Hostess: *** The Bingo Game is '1 Spot' ***",
                        "Hostess: *** The JackPot Game is 'Quads' ***", "Hostess: *** The Bingo Game is 'X Game' ***",
                        "Hostess: *** The JackPot Game is 'BlackOut' ***", "Hostess: B - 7",
                        "Player: *** The Bingo Game is ***", "*** The JackPot Game is")
        Try
            ' Opening each list's drop-down is what takes the game from the chat.
            Raise(form.ComboBoxBingoGame, "DropDown", EventArgs.Empty)
            Raise(form.ComboBoxJackpotGame, "DropDown", EventArgs.Empty)
            Assert.Equal("X Game", form.ComboBoxBingoGame.Text)
            Assert.Equal("BlackOut", form.ComboBoxJackpotGame.Text)
            ' A right mouse-down on the jackpot list resets it to (None).
            Raise(form.ComboBoxJackpotGame, "MouseDown", New MouseEventArgs(MouseButtons.Right, 1, 1, 1, 0))
            Assert.Equal("(None)", form.ComboBoxJackpotGame.Text)
        Finally
            form.Dispose()
        End Try
    End Sub

    <Theory>
    <InlineData("ComboBoxBingoGame", "flagBingo")>
    <InlineData("ComboBoxJackpotGame", "flagJackpot")>
    Sub MarkingAColumnWinsOneVerticalLine(list As String, flag As String)
        Dim form = Open("Hostess: *** Starting New Game ***")
        Try
            LeftClick(form.lblRegisterCard1)
            ' With BlackOut as the bingo game, the jackpot case can mark squares without winning
            ' the bingo; in the bingo case the next line replaces it.
            form.ComboBoxBingoGame.Text = "BlackOut"
            Box(form, list).Text = "1 Vertical Line"
            ' Column O has no free square, so all five rows must be clicked.
            For row = 1 To 5
                Raise(Box(form, "rtbCard1O" & row), "Click", EventArgs.Empty)
            Next
            ' O1, the first square clicked, is painted too, so the whole line is recoloured on the
            ' win.
            Assert.Equal(Color.DodgerBlue, form.rtbCard1O1.BackColor)
            Assert.True(Field(form, flag))
        Finally
            form.Dispose()
        End Try
    End Sub

    <Fact>
    Sub AutoMarksTheCallsAndCallsBingo()
        Dim form = Open("Hostess: *** Starting New Game ***")
        Try
            LeftClick(form.lblRegisterCard1)
            form.ComboBoxBingoGame.Text = "1 Vertical Line"
            ' Appends one call for each B square of card 1; CInt drops a leading zero, so a square
            ' showing 05 is called as B - 5.
            File.AppendAllLines(Chat, Enumerable.Range(1, 5).Select(Function(row) "Hostess: B - " & CInt(Box(form, "rtbCard1B" & row).Text)))
            LeftClick(form.btnActivateAutoMark)
            Assert.Equal("Auto On", form.btnActivateAutoMark.Text)
            ' One tick reads the new calls, marks all five squares and wins the vertical line.
            Raise(form.Timer1, "Tick", EventArgs.Empty)
            Assert.Equal(Color.DodgerBlue, form.rtbCard1B5.BackColor)
            ' Five of the 75 numbers have been called, which leaves 70.
            Assert.Equal("70", form.lblNumbersLeft.Text)
            Assert.Equal("ESP to Hostess:  *** BINGO *** ", LastChatLine())
            Assert.Equal("Activate Auto", form.btnActivateAutoMark.Text)
        Finally
            form.Dispose()
        End Try
    End Sub

    <Fact>
    Sub ChatButtonsNeedAHostAndThankItAsButton10Says()
        Dim form = Open("Hostess: *** Starting New Game ***")
        Try
            ' The chat already has a new-game line, yet the button refuses until a card is
            ' registered, since registering is what records the host.
            Assert.Equal("Host not found!", Answer(DialogResult.OK, Sub() LeftClick(form.btnBingo)))
            LeftClick(form.lblRegisterCard1)
            LeftClick(form.btnBingo)
            Assert.Equal("ESP to Hostess:  *** BINGO *** ", LastChatLine())
            LeftClick(form.btnTYHost)
            Assert.StartsWith("ESP to Hostess: Thank you for hosting", LastChatLine())
            ' With this variable set to 3,10, the same button writes a Me: line instead of an ESP
            ' line; Finally clears it so other tests see the plain setting.
            Environment.SetEnvironmentVariable("VZDAPI_BUTTONS", "3,10")
            LeftClick(form.btnTYHost)
            Assert.StartsWith("Me: Thank you for hosting Hostess", LastChatLine())
        Finally
            Environment.SetEnvironmentVariable("VZDAPI_BUTTONS", Nothing)
            form.Dispose()
        End Try
    End Sub

    <Fact>
    Sub ASavedCardSetLoadsBack()
        Dim form = Open("Hostess: hi")
        Dim cardSet = Path.Combine(Path.GetTempPath(), "bingo-tests-saved.txt")
        Try
            ' Deleting the file first lets File.Exists prove that this save wrote it.
            File.Delete(cardSet)
            Dim saved = Texts(form)
            form.SaveFileDialog1.FileName = cardSet
            ' Answer finds the save dialog by its class name DialogForm and answers it with OK, so
            ' the preset FileName is used.
            Answer(DialogResult.OK, Sub() form.SaveCurrentCardSetToolStripMenuItem.PerformClick(), "DialogForm")
            Assert.True(File.Exists(cardSet))
            form.ClearCardsAndRegenerateNumbersToolStripMenuItem.PerformClick()
            Assert.NotEqual(saved, Texts(form))
            form.OpenFileDialog1.FileName = cardSet
            Answer(DialogResult.OK, Sub() form.LoadCardSetToolStripMenuItem.PerformClick(), "DialogForm")
            Assert.Equal(saved, Texts(form))
        Finally
            form.Dispose()
        End Try
    End Sub

    <Fact>
    Sub ClearingACardUnmarksOrRenumbersIt()
        Dim form = Open("Hostess: *** Starting New Game ***")
        Try
            LeftClick(form.lblRegisterCard1)
            form.ComboBoxBingoGame.Text = "BlackOut"
            Raise(form.rtbCard1B1, "Click", EventArgs.Empty)
            Dim numbers = Texts(form)
            form.ClearCard1AndMaintainNumbersToolStripMenuItem.PerformClick()
            ' Keeping the numbers still clears B1's mark colour and unregisters card 1.
            Assert.Equal(-6250336, form.rtbCard1B1.BackColor.ToArgb())
            Assert.Equal("Register Card 1", form.lblRegisterCard1.Text)
            Assert.Equal(numbers, Texts(form))
            form.ClearCard1AndRegenerateNumbersToolStripMenuItem.PerformClick()
            Dim renumbered = Texts(form)
            ' Only card 1 is renumbered: its 25 items differ, while cards 2 to 10 stay unchanged.
            Assert.NotEqual(numbers.Take(25), renumbered.Take(25))
            Assert.Equal(numbers.Skip(25), renumbered.Skip(25))
            For Each column In {"B", "I", "N", "G", "O"}
                ' Each column covers 15 numbers starting at 1 + 15 × its index, so G, at index 3,
                ' gives 46 to 60.
                Dim start = 1 + 15 * "BINGO".IndexOf(column)
                ' Rows 1, 2, 4 and 5 are read in every column, leaving out row 3, where column N
                ' holds the free square.
                Dim values = {1, 2, 4, 5}.Select(Function(row) CInt(Box(form, "rtbCard1" & column & row).Text)).ToList()
                Assert.All(values, Sub(n) Assert.InRange(n, start, start + 14))
                Assert.Equal(4, values.Distinct().Count())
            Next
        Finally
            form.Dispose()
        End Try
    End Sub

    <Fact>
    Sub SettingsStoreTheConnectionSpeed()
        Dim form = Open("Hostess: hi")
        Try
            Bingo_Card.My.MyProject.Forms.Form3.NumericUpDownConnectionSpeed.Value = 250
            ' Form3's default instance is set before the menu shows it, so accepting the dialog
            ' stores 250 and passes it to Timer1.
            Answer(DialogResult.OK, Sub() form.SettingsToolStripMenuItem.PerformClick(), "Form3")
            Assert.Equal(250, Bingo_Card.My.Settings.ConnectionSpeed)
            Assert.Equal(250, form.Timer1.Interval)
        Finally
            Bingo_Card.My.Settings.ConnectionSpeed = 1000
            form.Dispose()
        End Try
    End Sub

    <Fact>
    Sub ExitAsksFirstAndSavesThePosition()
        Dim form = Open("Hostess: hi")
        form.Location = New Point(33, 44)
        ' Answering No keeps the window shown; only Yes closes and disposes it, and it stores the
        ' location as it does so.
        Assert.Equal("Exit Bingo Card?", Answer(DialogResult.No, Sub() form.ExitToolStripMenuItem.PerformClick()))
        Assert.True(form.Visible)
        Answer(DialogResult.Yes, Sub() form.ExitToolStripMenuItem.PerformClick())
        Assert.True(form.IsDisposed)
        Assert.Equal(New Point(33, 44), Bingo_Card.My.Settings.WindowPosition)
    End Sub
End Class
