Imports System.Drawing
Imports System.IO
Imports System.Windows.Forms
Imports Xunit

''' <summary>
''' Faults once seen in the running program, each checked through Form1's own handlers.
''' </summary>
Public Class SlipTests

    ''' <summary>
    ''' Returns one column of one card as integers, so 05 becomes 5.
    ''' </summary>
    Function Numbers(form As Form, card As Integer, column As String) As List(Of Integer)
        Return Enumerable.Range(1, 5).Select(Function(row) CInt(Box(form, "rtbCard" & card & column & row).Text)).ToList()
    End Function

    <Fact>
    Sub RegeneratingACardForgetsItsOldNumbers()
        Dim form = Open("Hostess: hi")
        Try
            Dim old = Numbers(form, 1, "B")
            ' A regeneration can draw the same five B numbers, so it repeats until at least one
            ' old number is gone.
            Do
                form.ClearCard1AndRegenerateNumbersToolStripMenuItem.PerformClick()
            Loop While old.Except(Numbers(form, 1, "B")).Count() = 0
            ' A number of the old card that the new one lacks can be typed in again.
            Dim again = old.Except(Numbers(form, 1, "B")).First().ToString("00")
            ' ToString("00") writes 7 as 07, the square's two-digit form. The text is set after
            ' the double-click and inside Answer, so a refusal would show as a caption.
            Raise(form.rtbCard1B1, "DoubleClick", EventArgs.Empty)
            Assert.Null(Answer(DialogResult.OK, Sub() form.rtbCard1B1.Text = again))
            Assert.Equal(again, form.rtbCard1B1.Text)
        Finally
            form.Dispose()
        End Try
    End Sub

    <Fact>
    Sub UnregisteringOrClearingCard1LeavesCard10Marking()
        Dim form = Open("Hostess: *** Starting New Game ***")
        Try
            LeftClick(form.lblRegisterCard10)
            LeftClick(form.lblRegisterCard1)
            ' Clearing card 1 unregisters it, so the next click registers it again and the one
            ' after unregisters it, as the assert checks.
            form.ClearCard1AndMaintainNumbersToolStripMenuItem.PerformClick()
            LeftClick(form.lblRegisterCard1)
            LeftClick(form.lblRegisterCard1)
            Assert.Equal("Register Card 1", form.lblRegisterCard1.Text)
            form.ComboBoxBingoGame.Text = "BlackOut"
            Raise(form.rtbCard10B1, "Click", EventArgs.Empty)
            ' Card 10, registered first, must still mark after all of card 1's changes.
            Assert.Equal(Color.Red, form.rtbCard10B1.BackColor)
        Finally
            form.Dispose()
        End Try
    End Sub

    ''' <summary>
    ''' Card 1 holds one counted line (column B); card 2 then wins with columns B and I.
    ''' </summary>
    <Theory>
    <InlineData("2 Easy Lines", False)>
    <InlineData("2 Easy Lines", True)>
    <InlineData("2 Hard Lines", False)>
    <InlineData("2 Hard Lines", True)>
    Sub ALineOnOneCardIsNotPaintedByAnotherCardsWin(game As String, jackpot As Boolean)
        Dim form = Open("Hostess: *** Starting New Game ***")
        Try
            LeftClick(form.lblRegisterCard1)
            LeftClick(form.lblRegisterCard2)
            ' In the jackpot case BlackOut is the bingo game, so squares mark without a bingo win.
            form.ComboBoxBingoGame.Text = If(jackpot, "BlackOut", game)
            form.ComboBoxJackpotGame.Text = If(jackpot, game, "(None)")
            ' Each entry is card number, column and row, so 1B1 is rtbCard1B1; card 1 gets only
            ' column B, while card 2 gets columns B and I.
            For Each square In {"1B1", "1B2", "1B3", "1B4", "1B5", "2B1", "2B2", "2B3", "2B4", "2B5", "2I1", "2I2", "2I3", "2I4", "2I5"}
                Raise(Box(form, "rtbCard" & square), "Click", EventArgs.Empty)
            Next
            Assert.Equal(Color.DodgerBlue, form.rtbCard2I5.BackColor)
            ' Card 1's B1 stays Red, marked but not part of card 2's win.
            Assert.Equal(Color.Red, form.rtbCard1B1.BackColor)
        Finally
            form.Dispose()
        End Try
    End Sub

    ''' <summary>
    ''' A corner of card 1 is called before card 2 wins with its own corners.
    ''' </summary>
    <Theory>
    <InlineData("2 Corners", False)>
    <InlineData("2 Corners", True)>
    <InlineData("3 Corners", False)>
    <InlineData("3 Corners", True)>
    Sub ACornerOfOneCardIsNotPaintedByAnotherCardsWin(game As String, jackpot As Boolean)
        Dim form = Open("Hostess: *** Starting New Game ***")
        Try
            LeftClick(form.lblRegisterCard1)
            LeftClick(form.lblRegisterCard2)
            form.ComboBoxBingoGame.Text = If(jackpot, "BlackOut", game)
            form.ComboBoxJackpotGame.Text = If(jackpot, game, "(None)")
            ' Card 1's B1 is marked before card 2's corners O1, O5 and B5.
            For Each square In {"1B1", "2O1", "2O5", "2B5"}
                Raise(Box(form, "rtbCard" & square), "Click", EventArgs.Empty)
            Next
            Assert.Equal(Color.DodgerBlue, form.rtbCard2B5.BackColor)
            ' Card 2's B1 was never clicked, so painting it would mean card 1's corner had been
            ' counted for card 2.
            Assert.NotEqual(Color.DodgerBlue, form.rtbCard2B1.BackColor)
        Finally
            form.Dispose()
        End Try
    End Sub

    ''' <summary>
    ''' In the first case B1 wins 1 Corner and O5 completes 2 Corners; in the second, the last
    ''' square, O5, completes Hourglass for both lists.
    ''' </summary>
    <Theory>
    <InlineData("1 Corner", "2 Corners", "B1 O5")>
    <InlineData("Hourglass", "Hourglass", "B1 B5 I1 I2 I4 I5 N1 N5 G1 G2 G4 G5 O1 O5")>
    Sub ASquareThatWinsTheBingoAlsoWinsTheJackpot(bingo As String, jackpot As String, squares As String)
        Dim form = Open("Hostess: *** Starting New Game ***")
        Try
            LeftClick(form.lblRegisterCard1)
            form.ComboBoxBingoGame.Text = bingo
            form.ComboBoxJackpotGame.Text = jackpot
            For Each square In squares.Split(" "c)
                Raise(Box(form, "rtbCard1" & square), "Click", EventArgs.Empty)
            Next
            Assert.True(Field(form, "flagJackpot"))
        Finally
            form.Dispose()
        End Try
    End Sub

    <Theory>
    <InlineData(False)>
    <InlineData(True)>
    Sub TwoOfEachCountsColumnsBAndG(jackpot As Boolean)
        Dim form = Open("Hostess: *** Starting New Game ***")
        Try
            LeftClick(form.lblRegisterCard1)
            form.ComboBoxBingoGame.Text = If(jackpot, "BlackOut", "Two Of Each")
            form.ComboBoxJackpotGame.Text = If(jackpot, "Two Of Each", "(None)")
            ' The Two Of Each set from Wins, with B5 and I2 repeated; Distinct drops the repeats
            ' and keeps first-seen order, which gives 18 clicks.
            Dim squares = "B1 B2 B3 B4 B5 G1 G2 G3 G4 G5 I2 N2 O2 I4 N4 O4 O5 O1 B5 I2".Split(" "c).Distinct()
            For Each square In squares
                Raise(Box(form, "rtbCard1" & square), "Click", EventArgs.Empty)
            Next
            ' G3 lies outside rows 2 and 4, so its paint shows that column G was counted as one of
            ' the two columns.
            Assert.Equal(Color.DodgerBlue, form.rtbCard1G3.BackColor)
        Finally
            form.Dispose()
        End Try
    End Sub

    ''' <summary>
    ''' One column (I) with two rows, or one row (row 1) with two columns, and both diagonals.
    ''' </summary>
    <Theory>
    <InlineData(False, "I1 I2 I3 I4 I5 B2 N2 G2 O2 B4 N4 G4 O4 B1 O5 B5 O1")>
    <InlineData(True, "I1 I2 I3 I4 I5 B2 N2 G2 O2 B4 N4 G4 O4 B1 O5 B5 O1")>
    <InlineData(False, "B1 I1 N1 G1 O1 B2 B3 B4 B5 G2 G3 G4 G5 I2 O5 I4")>
    <InlineData(True, "B1 I1 N1 G1 O1 B2 B3 B4 B5 G2 G3 G4 G5 I2 O5 I4")>
    Sub TwoOfEachIsNotWonWithOneColumnOrOneRow(jackpot As Boolean, squares As String)
        Dim form = Open("Hostess: *** Starting New Game ***")
        Try
            LeftClick(form.lblRegisterCard1)
            form.ComboBoxBingoGame.Text = If(jackpot, "BlackOut", "Two Of Each")
            form.ComboBoxJackpotGame.Text = If(jackpot, "Two Of Each", "(None)")
            For Each square In squares.Split(" "c)
                Raise(Box(form, "rtbCard1" & square), "Click", EventArgs.Empty)
            Next
            ' Neither set may raise the flag for the list under test.
            Assert.False(Field(form, If(jackpot, "flagJackpot", "flagBingo")))
        Finally
            form.Dispose()
        End Try
    End Sub

    <Fact>
    Sub ALoadedCardSetEditsLikeAFilledOne()
        Dim form = Open("Hostess: hi")
        Dim cardSet = Path.Combine(Path.GetTempPath(), "bingo-tests-set.txt")
        Try
            ' Row r holds r, 15 + r, 30 + r, 45 + r and 60 + r as two-digit numbers, so row 1 is
            ' 0116314661 and each card line is 50 digits, with row 3 included.
            Dim line = String.Concat(Enumerable.Range(1, 5).Select(Function(row) String.Concat({0, 15, 30, 45, 60}.Select(Function(start) (start + row).ToString("00")))))
            ' The same line serves all ten cards.
            File.WriteAllLines(cardSet, Enumerable.Repeat(line, 10))
            form.OpenFileDialog1.FileName = cardSet
            Answer(DialogResult.OK, Sub() form.LoadCardSetToolStripMenuItem.PerformClick(), "DialogForm")
            Assert.Equal("01", form.rtbCard1B1.Text)

            Raise(form.rtbCard1B1, "DoubleClick", EventArgs.Empty)
            ' 06 is in the B range and is not on the column, which holds 01 to 05, so it is taken.
            Assert.Null(Answer(DialogResult.OK, Sub() form.rtbCard1B1.Text = "06"))
            Assert.Equal("06", form.rtbCard1B1.Text)
            Raise(form.rtbCard1B2, "DoubleClick", EventArgs.Empty)
            ' 03 already sits in B3, so it is refused and B2 keeps 02.
            Assert.Equal("Number Not Valid!", Answer(DialogResult.OK, Sub() form.rtbCard1B2.Text = "03"))
            Assert.Equal("02", form.rtbCard1B2.Text)
        Finally
            form.Dispose()
        End Try
    End Sub
End Class
