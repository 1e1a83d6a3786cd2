Imports System.Drawing
Imports Xunit

''' <summary>
''' Every game of the lists wins on one set of its squares on card 1, clicked in order (N3, the
''' free square, is marked from the start), through the bingo list and through the jackpot list.
''' The last square of a second set completes more lines or blocks at once than the game needs.
''' </summary>
Public Class GameTests

    ''' <summary>
    ''' Each row is a game name, a colon, then the card-1 squares to click in that order, written
    ''' column letter then row, so G4 is column G, row 4. Games() splits each row on its colons, so
    ''' a game name must not contain one. A game named twice gets two theory rows, one for each
    ''' square set.
    ''' </summary>
    Private Const Wins As String = "
1 Corner: B1
1 Diagonal Line: B1 I2 G4 O5
1 Easy Line: B1 B2 B3 B4 B5
1 Hard Line: B1 B2 B3 B4 B5
1 Horizontal Line: B1 I1 N1 G1 O1
1 Spot: G4
1 Vertical Line: I1 I2 I3 I4 I5
18 Spots: B1 B2 B3 B4 B5 I1 I2 I3 I4 I5 N1 N2 N4 N5 G1 G2 G3
2 Corners: B1 O1
2 Easy Lines: B1 B2 B3 B4 B5 I1 I2 I3 I4 I5
2 Hard Lines: B1 B2 B3 B4 B5 I1 I2 I3 I4 I5
2 Horizontal Lines: B1 I1 N1 G1 O1 B2 I2 N2 G2 O2
2 Vertical Lines: B1 B2 B3 B4 B5 I1 I2 I3 I4 I5
3 Corners: B1 O1 B5
3 Easy Lines: B1 I1 N1 G1 O1 B2 I2 N2 G2 O2 B3 B4 B5
3 Hard Lines: B1 B2 B3 B4 B5 I1 I2 I3 I4 I5 G1 G2 G3 G4 G5
3 Horizontal Lines: B1 I1 N1 G1 O1 B2 I2 N2 G2 O2 B4 I4 N4 G4 O4
3 Vertical Lines: B1 B2 B3 B4 B5 I1 I2 I3 I4 I5 G1 G2 G3 G4 G5
4 Corners: B1 O1 B5 O5
4 Easy Lines: B1 I1 N1 G1 O1 B2 I2 N2 G2 O2 N4 N5 O3 O4 O5
4 Hard Lines: B1 B2 B3 B4 B5 I1 I2 I3 I4 I5 G1 G2 G3 G4 G5 O1 O2 O3 O4 O5
4 Horizontal Lines: B1 I1 N1 G1 O1 B2 I2 N2 G2 O2 B4 I4 N4 G4 O4 B5 I5 N5 G5 O5
4 Plus 1: B1 O1 B5 O5 N1 N2 N4 N5
4 Vertical Lines: B1 B2 B3 B4 B5 I1 I2 I3 I4 I5 G1 G2 G3 G4 G5 O1 O2 O3 O4 O5
5 Spots: B1 B2 B3 B4
Bakers Dozen: B1 B2 B3 B4 B5 I1 I2 I3 I4 I5 N1 N2
BlackOut: B1 B2 B3 B4 B5 I1 I2 I3 I4 I5 N1 N2 N4 N5 G1 G2 G3 G4 G5 O1 O2 O3 O4 O5
Bow Tie: B1 B2 B3 B4 B5 O1 O2 O3 O4 O5 I2 I4 G2 G4
C Game: B1 B2 B3 B4 B5 I1 I5 N1 N5 G1 G5 O1 O5
Chess Board: B1 B3 B5 I2 I4 N1 N5 G2 G4 O1 O3 O5
Cross Game: N1 N2 N4 N5 B2 I2 G2 O2
Cupids Arrow: B1 B2 B3 B4 B5 I1 I2 N1 G1 G4 O1 O5
Double Dozen: B1 B2 B3 B4 B5 I1 I2 I3 I4 I5 N1 N2 N4 N5 G1 G2 G3 G4 G5 O1 O2 O3 O4
Framed X: B1 B2 B3 B4 B5 O1 O2 O3 O4 O5 I1 N1 G1 I5 N5 G5 I2 G2 I4 G4
GIN: I1 I2 I3 I4 I5 N1 N2 N4 N5 G1 G2 G3 G4 G5
H Game: B1 B2 B3 B4 B5 O1 O2 O3 O4 O5 I3 G3
Hourglass: B1 B5 I1 I2 I4 I5 N1 N5 G1 G2 G4 G5 O1 O5
Inner Square: I2 I3 I4 N2 N4 G2 G3 G4
Mini C: B1 B2 B3 I1 N1 I3
Mini H: B1 B2 B3 I2 N1 N2
Mini L: B1 B2 B3 I3
Mini Plus: B2 I1 I3 N2 I2
Mini T: I1 N1 N2 G1
Mini X: B1 B3 N1 I2
Mini Y: B1 I2 I3 N1
One Of Each: B1 B2 B3 B4 B5 I1 N1 G1 O1 I2 G4 O5
Outside Square: B1 B2 B3 B4 B5 O1 O2 O3 O4 O5 I1 N1 G1 I5 N5 G5
Picnic Table: B1 I1 N1 G1 O1 I2 G2 I4 G4 B5 O5
Quads: B1 I1 N1 G1 O1 B2 I2 N2 G2 O2 B4 I4 N4 G4 O4 B5 I5 N5 G5 O5
Set-of-16: B1 B2 B3 B4 I1 I2 I3 I4 N1 N2 N4 G1 G2 G3 G4
Set-of-4: B1 I1 B2 I2
Set-of-9: B1 B2 B3 I1 I2 I3 N1 N2
Starburst: B1 B3 B5 I2 I3 I4 N1 N2 N4 N5 G2 G3 G4 O1 O3 O5
Tic-Tac-Toe: B2 B4 I1 I2 I3 I4 I5 N2 N4 G1 G2 G3 G4 G5 O2 O4
Triplets: B1 I1 N1 G1 O1 B2 I2 N2 G2 O2 B4 I4 N4 G4 O4
Twins: B1 I1 N1 G1 O1 B2 I2 N2 G2 O2
Twisted 7: B1 B5 I1 I4 N1 G1 G2 O1
Twisted PostageStamp: B1 B2 I1 I2
Twisted T: B1 I1 N1 G1 O1 N2 N4 N5
Two Of Each: B1 B2 B3 B4 B5 G1 G2 G3 G4 G5 I2 N2 O2 I4 N4 O4 O5 O1
W Game: B1 B2 B3 B4 B5 O1 O2 O3 O4 O5 I4 G4
X Game: B1 I2 G4 O5 O1 G2 I4 B5
Z Game: B1 I1 N1 G1 O1 G2 I4 B5 I5 N5 G5 O5
2 Easy Lines: B1 B2 B3 B4 B5 I2 I3 I4 I5 N1 G1 O1 I1
2 Hard Lines: B1 B2 B3 B4 B5 I2 I3 I4 I5 N1 G1 O1 I1
3 Hard Lines: B1 B2 B3 B4 B5 I1 I2 I3 I4 I5 G2 G3 G4 G5 N1 O1 G1
4 Easy Lines: B1 B2 B3 B4 B5 I1 I2 I3 I4 I5 G1 G2 G3 G4 G5 O5
4 Easy Lines: B1 I1 N1 G1 O1 B2 I2 N2 G2 O2 B4 I4 N4 G4 O4 O3 O5
4 Hard Lines: B1 B2 B3 B4 B5 I1 I2 I3 I4 I5 G1 G2 G3 G4 G5 O2 O3 O4 O5 N1 O1
Set-of-16: B1 B2 B4 B5 I1 I2 I3 I4 I5 N1 N2 N4 N5 G1 G2 G3 G4 G5 B3
Set-of-4: B1 B2 I2 N1 N2 I1
Set-of-9: B1 B3 B4 I1 I2 I3 I4 N1 N2 N4 B2"

    ''' <summary>
    ''' Splitting on both vbCr and vbLf with RemoveEmptyEntries drops the blank row after the
    ''' opening quote and the empty piece a CRLF pair leaves. Each row then becomes the two theory
    ''' arguments, so "1 Corner: B1" gives {"1 Corner", "B1"} once Trim removes the space after the
    ''' colon.
    ''' </summary>
    Public Shared Function Games() As IEnumerable(Of Object())
        Return From line In Wins.Split({vbCr, vbLf}, StringSplitOptions.RemoveEmptyEntries)
               Select New Object() {line.Split(":"c)(0), line.Split(":"c)(1).Trim()}
    End Function

    ''' <summary>
    ''' Runs once for each row of Games, with the game under test as the bingo game.
    ''' </summary>
    <Theory, MemberData(NameOf(Games))>
    Sub EachBingoGameWins(game As String, squares As String)
        Check(game, squares, "ComboBoxBingoGame", "flagBingo")
    End Sub

    ''' <summary>
    ''' Uses the same rows, with the game under test as the jackpot game while the bingo list holds
    ''' another game.
    ''' </summary>
    <Theory, MemberData(NameOf(Games))>
    Sub EachJackpotGameWins(game As String, squares As String)
        Check(game, squares, "ComboBoxJackpotGame", "flagJackpot")
    End Sub

    ''' <summary>
    ''' Checks one win: list names the combo box that receives game, and flag names the private
    ''' Form1 field the win must set to True.
    ''' </summary>
    Sub Check(game As String, squares As String, list As String, flag As String)
        ' A new-game line from Hostess in the chat gives registration a host; without one, a click
        ' leaves the card unregistered, as StartTests shows.
        Dim form = Open("Hostess: *** Starting New Game ***")
        Try
            ' Squares of an unregistered card do not mark, so card 1 is registered first.
            LeftClick(form.lblRegisterCard1)
            ' Squares mark only under a bingo game; this one is not won by the squares under test.
            form.ComboBoxBingoGame.Text = If(game = "BlackOut", "Double Dozen", "BlackOut")
            ' When list is ComboBoxBingoGame this replaces the game set just above, so the game
            ' under test is the bingo game itself.
            Box(form, list).Text = game
            For Each square In squares.Split(" "c)
                ' Squares are clicked in list order, so for a game named twice in Wins the last
                ' click is the one that completes more than the game needs.
                Raise(Box(form, "rtbCard1" & square), "Click", EventArgs.Empty)
            Next
            Assert.True(Field(form, flag))
            ' DodgerBlue is the paint of a win, and each clicked square must carry it, not only
            ' the last one.
            Assert.All(squares.Split(" "c), Sub(square) Assert.Equal(Color.DodgerBlue, Box(form, "rtbCard1" & square).BackColor))
        Finally
            ' Disposing the default instance lets the next test's Open get a new Form1, even after
            ' a failed assert.
            form.Dispose()
        End Try
    End Sub
End Class
