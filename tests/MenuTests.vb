Imports System.Drawing
Imports System.IO
Imports System.Windows.Forms
Imports Xunit

''' <summary>
''' Each test works one menu item or registration label of the default Form1 and reads back its
''' controls or stored settings.
''' </summary>
Public Class MenuTests

    <Fact>
    Sub RegisteringCard10MarksItsSquaresAndLeavesCard1Alone()
        Dim form = Open("Hostess: *** Starting New Game ***")
        Try
            ' The bingo game is set before registering, so clicks on card 10 can mark.
            form.ComboBoxBingoGame.Text = "BlackOut"
            LeftClick(form.lblRegisterCard10)
            Assert.Equal("Card Registered", form.lblRegisterCard10.Text)
            ' Card 10's line starts with Card10: and then its B1 number, in the same way as card
            ' 1's line in StartTests.
            Assert.StartsWith("ESP to Hostess: Card10: " & form.rtbCard10B1.Text & " ", File.ReadAllLines(Chat).Last())
            Raise(form.rtbCard10B1, "Click", EventArgs.Empty)
            Raise(form.rtbCard1B1, "Click", EventArgs.Empty)
            Assert.Equal(Color.Red, form.rtbCard10B1.BackColor)
            ' Card 10's B1 turns Red as marked, while card 1, never registered, keeps ControlDark.
            Assert.Equal(SystemColors.ControlDark, form.rtbCard1B1.BackColor)
        Finally
            form.Dispose()
        End Try
    End Sub

    <Fact>
    Sub HelpOpensAboutAndHowToPlay()
        Dim form = Open("Hostess: hi")
        Try
            ' About is Form2, shown as a dialog and answered with OK; How To Play is Form4's
            ' default instance, which is still open after PerformClick returns.
            Assert.Equal("About Bingo Card", Answer(DialogResult.OK, Sub() form.AboutBingoCardToolStripMenuItem.PerformClick(), "Form2"))
            form.HowToPlayToolStripMenuItem.PerformClick()
            Dim howToPlay = Bingo_Card.My.MyProject.Forms.Form4
            Assert.True(howToPlay.Visible)
            Assert.Contains("Register", howToPlay.txtHowToPlay.Text)
            howToPlay.Close()
        Finally
            form.Dispose()
        End Try
    End Sub

    <Fact>
    Sub AlwaysOnTopTogglesAndIsStored()
        Dim form = Open("Hostess: hi")
        Try
            ' AlwaysOnTop stays stored between runs, so the test checks a toggle from whatever
            ' state the form opened in.
            Dim wasOnTop = form.TopMost
            form.AlwaysOnTopToolStripMenuItem.PerformClick()
            Assert.NotEqual(wasOnTop, form.TopMost)
            Assert.Equal(form.TopMost, form.AlwaysOnTopToolStripMenuItem.Checked)
            Assert.Equal(If(form.TopMost, "Yes", "No"), Bingo_Card.My.Settings.AlwaysOnTop)
        Finally
            form.Dispose()
        End Try
    End Sub

    <Fact>
    Sub GreenThemeRecoloursTicksAndIsStored()
        Dim form = Open("Hostess: hi")
        Try
            form.GreenToolStripMenuItem.PerformClick()
            Assert.Equal("Green", Bingo_Card.My.Settings.ColorTheme)
            Assert.True(form.GreenToolStripMenuItem.Checked)
            Assert.False(form.PurpleToolStripMenuItem.Checked)
            Assert.Equal(Color.LimeGreen, form.lblCard10O.ForeColor)
            ' Switching back leaves Purple as the stored theme afterwards.
            form.PurpleToolStripMenuItem.PerformClick()
        Finally
            form.Dispose()
        End Try
    End Sub

    <Fact>
    Sub Show6CardsShowsCards3To6AndNot7()
        Dim form = Open("Hostess: hi")
        Try
            form.Show6CardsToolStripMenuItem.PerformClick()
            Dim area = form.ClientRectangle
            ' Cards 3 and 6 are checked by their register labels, which must lie wholly inside the
            ' client area.
            For Each label In {form.lblRegisterCard3, form.lblRegisterCard6}
                Assert.True(area.Contains(label.Bounds))
            Next
            ' Card 7's B1 must not overlap the client area at all.
            Assert.False(area.IntersectsWith(form.rtbCard7B1.Bounds))
            Assert.True(form.Show6CardsToolStripMenuItem.Checked And Not form.Show2CardsToolStripMenuItem.Checked)
        Finally
            form.Dispose()
        End Try
    End Sub
End Class
