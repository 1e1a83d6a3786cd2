Imports System.IO
Imports System.Windows.Forms
Imports Xunit

''' <summary>
''' Checks what Form1 does when shown, with and without a chat file, and how registering finds its
''' host.
''' </summary>
Public Class StartTests

    <Fact>
    Sub StartsWithTenValidCardsWhenTheClientIsThere()
        Dim form = Open("Hostess: hello")
        Try
            Dim ranges = New Dictionary(Of String, Integer) From {{"B", 1}, {"I", 16}, {"N", 31}, {"G", 46}, {"O", 61}}
            For card = 1 To 10
                For Each column In ranges.Keys
                    Dim seen As New HashSet(Of Integer)
                    For row = 1 To 5
                        ' N3 is the free square and holds no number.
                        If column = "N" And row = 3 Then Continue For
                        Dim number = CInt(Box(form, "rtbCard" & card & column & row).Text)
                        Assert.InRange(number, ranges(column), ranges(column) + 14)
                        ' Add returns False on a repeat, so the numbers within each column must
                        ' differ.
                        Assert.True(seen.Add(number))
                    Next
                Next
            Next
            Assert.True(form.Visible)
        Finally
            form.Dispose()
        End Try
    End Sub

    <Fact>
    Sub WarnsAndEndsWithoutTheClient()
        ' Without the chat file the form warns on Show and then ends, either disposed or hidden.
        File.Delete(Chat)
        Dim form = Bingo_Card.My.MyProject.Forms.Form1
        Assert.Equal("World Client not found!", Answer(DialogResult.OK, Sub() form.Show()))
        Assert.True(form.IsDisposed Or Not form.Visible)
    End Sub

    <Fact>
    Sub RegisteringNeedsAHostAndSendsTheCardToIt()
        Dim form = Open("Player: hi")
        Try
            LeftClick(form.lblRegisterCard1)
            Assert.Equal("Register Card 1", form.lblRegisterCard1.Text)

            ' A new-game line from Hostess, even when followed by a player line, lets the second
            ' click register.
            File.AppendAllText(Chat, "Hostess: *** Starting New Game ***" & vbLf & "Player: gl" & vbLf)
            LeftClick(form.lblRegisterCard1)
            Assert.Equal("Card Registered", form.lblRegisterCard1.Text)
            Assert.Equal("Hostess", form.RichTextBox2.Text)
            ' The card is sent row by row, B to O within each row, including N3's text.
            Dim expected = "ESP to Hostess: Card1:"
            For row = 1 To 5
                For Each column In {"B", "I", "N", "G", "O"}
                    expected &= " " & Box(form, "rtbCard1" & column & row).Text
                Next
            Next
            Assert.Equal(expected, File.ReadAllLines(Chat).Last())
        Finally
            form.Dispose()
        End Try
    End Sub
End Class
