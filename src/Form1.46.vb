' Detects a bow tie pattern on the registered bingo cards of the form and paints each newly
' completed pattern in the winning color. Each card is a set of controls found by name: a label
' "lblRegisterCard" plus the card number, and one cell "rtbCard" plus the card number plus the
' column letter and row. A cell counts as marked when its BackColor is Red, and a finished pattern
' is shown as DodgerBlue. The two methods run the same scan over cards 1 to 10. The first reports
' a find through flagBingo and the second through flagJackpot. Neither method sets its flag back
' to False.
Option Explicit On
Option Strict On
Imports System.Media
Imports Microsoft.VisualBasic.FileIO.FileSystem


Partial Public Class Form1
    Inherits Form


    ''' <summary>
    ''' Checks 15 cells on each card: all five of column B, all five of column O, I2, I4, G2, G4 and
    ''' the centre cell N3. Each name is rebuilt and looked up with a recursive Controls.Find, and
    ''' the first match is used. If any label or cell name has no control, indexing (0) throws
    ''' IndexOutOfRangeException.
    ''' </summary>
    Private Sub BowTieGame()

        Dim X As Integer 'Used to cycle through the cards

        ' Card numbers run from 1 to 10 inclusive, so the form must have controls for all ten
        ' cards, registered or not.
        For X = 1 To 10

            ' Only an exact match of the label text selects the card. Any other text, such as an
            ' empty label, leaves the card unchecked.
            If Controls.Find("lblRegisterCard" & X, True)(0).Text = "Card Registered" Then
                'If the label that states the card is registered has the text "Card Registered" then that card is checked.

                If Controls.Find("rtbCard" & X & "B1", True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" & X & "B2", True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" & X & "B3", True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" & X & "B4", True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" & X & "B5", True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" & X & "I2", True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" & X & "I4", True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" & X & "N3", True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" & X & "G2", True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" & X & "G4", True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" & X & "O1", True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" & X & "O2", True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" & X & "O3", True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" & X & "O4", True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" & X & "O5", True)(0).BackColor = Color.DodgerBlue Then
                    ' A card whose 15 pattern cells are all DodgerBlue has already won. Skipping
                    ' it keeps a finished card from setting flagBingo again on later calls, so the
                    ' flag is raised only by a card that completes the pattern now. VB's And does
                    ' not short-circuit, so all 15 lookups run even after one cell fails.
                    Continue For
                    'The card already shows the winning color, so it is skipped
                End If

                ' A cell passes if it is Red (marked) or already DodgerBlue, which can happen when
                ' an earlier win coloured it. For example, a card with all 15 cells Red passes and
                ' turns blue. A card with 14 Red cells and G4 still in another color fails and
                ' stays as it is. Cells outside the pattern are never read, so extra marks do not
                ' matter.
                If (Controls.Find("rtbCard" & X & "B1", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & X & "B1", True)(0).BackColor = Color.DodgerBlue) And (Controls.Find("rtbCard" & X & "B2", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & X & "B2", True)(0).BackColor = Color.DodgerBlue) And (Controls.Find("rtbCard" & X & "B3", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & X & "B3", True)(0).BackColor = Color.DodgerBlue) And (Controls.Find("rtbCard" & X & "B4", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & X & "B4", True)(0).BackColor = Color.DodgerBlue) And (Controls.Find("rtbCard" & X & "B5", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & X & "B5", True)(0).BackColor = Color.DodgerBlue) And (Controls.Find("rtbCard" & X & "I2", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & X & "I2", True)(0).BackColor = Color.DodgerBlue) And (Controls.Find("rtbCard" & X & "I4", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & X & "I4", True)(0).BackColor = Color.DodgerBlue) And (Controls.Find("rtbCard" & X & "N3", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & X & "N3", True)(0).BackColor = Color.DodgerBlue) And (Controls.Find("rtbCard" & X & "G2", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & X & "G2", True)(0).BackColor = Color.DodgerBlue) And (Controls.Find("rtbCard" & X & "G4", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & X & "G4", True)(0).BackColor = Color.DodgerBlue) And (Controls.Find("rtbCard" & X & "O1", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & X & "O1", True)(0).BackColor = Color.DodgerBlue) And (Controls.Find("rtbCard" & X & "O2", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & X & "O2", True)(0).BackColor = Color.DodgerBlue) And (Controls.Find("rtbCard" & X & "O3", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & X & "O3", True)(0).BackColor = Color.DodgerBlue) And (Controls.Find("rtbCard" & X & "O4", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & X & "O4", True)(0).BackColor = Color.DodgerBlue) And (Controls.Find("rtbCard" & X & "O5", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & X & "O5", True)(0).BackColor = Color.DodgerBlue) Then
                    'If all the squares of the pattern have been marked with the marking color, then a winning
                    'card can be found. No false bingos will be found.
                    Controls.Find("rtbCard" & X & "B1", True)(0).BackColor = Color.DodgerBlue
                    Controls.Find("rtbCard" & X & "B2", True)(0).BackColor = Color.DodgerBlue
                    Controls.Find("rtbCard" & X & "B3", True)(0).BackColor = Color.DodgerBlue
                    Controls.Find("rtbCard" & X & "B4", True)(0).BackColor = Color.DodgerBlue
                    Controls.Find("rtbCard" & X & "B5", True)(0).BackColor = Color.DodgerBlue
                    Controls.Find("rtbCard" & X & "I2", True)(0).BackColor = Color.DodgerBlue
                    Controls.Find("rtbCard" & X & "I4", True)(0).BackColor = Color.DodgerBlue
                    Controls.Find("rtbCard" & X & "N3", True)(0).BackColor = Color.DodgerBlue
                    ' N3 alone also gets its ForeColor set, so its text blends into the blue
                    ' background. The other 14 cells keep their text color.
                    Controls.Find("rtbCard" & X & "N3", True)(0).ForeColor = Color.DodgerBlue
                    Controls.Find("rtbCard" & X & "G2", True)(0).BackColor = Color.DodgerBlue
                    Controls.Find("rtbCard" & X & "G4", True)(0).BackColor = Color.DodgerBlue
                    Controls.Find("rtbCard" & X & "O1", True)(0).BackColor = Color.DodgerBlue
                    Controls.Find("rtbCard" & X & "O2", True)(0).BackColor = Color.DodgerBlue
                    Controls.Find("rtbCard" & X & "O3", True)(0).BackColor = Color.DodgerBlue
                    Controls.Find("rtbCard" & X & "O4", True)(0).BackColor = Color.DodgerBlue
                    ' After this block the card meets the all-DodgerBlue test above, so the next
                    ' call skips it.
                    Controls.Find("rtbCard" & X & "O5", True)(0).BackColor = Color.DodgerBlue
                    'The text boxes of the winning card are changed to the winning color.

                    flagBingo = True
                    'Flag is used to show that a bingo has been found
                End If

            End If
        Next X
    End Sub

    ''' <summary>
    ''' Scans the same 15 cells in the same way as BowTieGame. A newly completed card sets
    ''' flagJackpot instead of flagBingo. Both methods read and write the same cell colors, so
    ''' whichever one runs first turns a completed card blue, and the other then skips that card.
    ''' </summary>
    Private Sub BowTieGameJackpot()
        'This works the same as the normal bow tie game except that the jackpot flag is set
        Dim X As Integer

        ' Covers the same fixed range of cards 1 to 10. The same rule holds: a missing label or
        ' cell control makes the lookup throw.
        For X = 1 To 10

            ' Cards whose label does not read exactly "Card Registered" are ignored, and their
            ' cells are neither read nor changed.
            If Controls.Find("lblRegisterCard" & X, True)(0).Text = "Card Registered" Then


                ' A card already fully blue is skipped, so an earlier win cannot set flagJackpot
                ' again.
                If Controls.Find("rtbCard" & X & "B1", True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" & X & "B2", True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" & X & "B3", True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" & X & "B4", True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" & X & "B5", True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" & X & "I2", True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" & X & "I4", True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" & X & "N3", True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" & X & "G2", True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" & X & "G4", True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" & X & "O1", True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" & X & "O2", True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" & X & "O3", True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" & X & "O4", True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" & X & "O5", True)(0).BackColor = Color.DodgerBlue Then
                    Continue For
                End If

                ' Each of the 15 cells must be Red or DodgerBlue for the card to win. One cell in
                ' any other color means the card is left unchanged and the flag is not touched.
                If (Controls.Find("rtbCard" & X & "B1", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & X & "B1", True)(0).BackColor = Color.DodgerBlue) And (Controls.Find("rtbCard" & X & "B2", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & X & "B2", True)(0).BackColor = Color.DodgerBlue) And (Controls.Find("rtbCard" & X & "B3", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & X & "B3", True)(0).BackColor = Color.DodgerBlue) And (Controls.Find("rtbCard" & X & "B4", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & X & "B4", True)(0).BackColor = Color.DodgerBlue) And (Controls.Find("rtbCard" & X & "B5", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & X & "B5", True)(0).BackColor = Color.DodgerBlue) And (Controls.Find("rtbCard" & X & "I2", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & X & "I2", True)(0).BackColor = Color.DodgerBlue) And (Controls.Find("rtbCard" & X & "I4", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & X & "I4", True)(0).BackColor = Color.DodgerBlue) And (Controls.Find("rtbCard" & X & "N3", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & X & "N3", True)(0).BackColor = Color.DodgerBlue) And (Controls.Find("rtbCard" & X & "G2", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & X & "G2", True)(0).BackColor = Color.DodgerBlue) And (Controls.Find("rtbCard" & X & "G4", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & X & "G4", True)(0).BackColor = Color.DodgerBlue) And (Controls.Find("rtbCard" & X & "O1", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & X & "O1", True)(0).BackColor = Color.DodgerBlue) And (Controls.Find("rtbCard" & X & "O2", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & X & "O2", True)(0).BackColor = Color.DodgerBlue) And (Controls.Find("rtbCard" & X & "O3", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & X & "O3", True)(0).BackColor = Color.DodgerBlue) And (Controls.Find("rtbCard" & X & "O4", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & X & "O4", True)(0).BackColor = Color.DodgerBlue) And (Controls.Find("rtbCard" & X & "O5", True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & X & "O5", True)(0).BackColor = Color.DodgerBlue) Then
                    Controls.Find("rtbCard" & X & "B1", True)(0).BackColor = Color.DodgerBlue
                    Controls.Find("rtbCard" & X & "B2", True)(0).BackColor = Color.DodgerBlue
                    Controls.Find("rtbCard" & X & "B3", True)(0).BackColor = Color.DodgerBlue
                    Controls.Find("rtbCard" & X & "B4", True)(0).BackColor = Color.DodgerBlue
                    Controls.Find("rtbCard" & X & "B5", True)(0).BackColor = Color.DodgerBlue
                    Controls.Find("rtbCard" & X & "I2", True)(0).BackColor = Color.DodgerBlue
                    Controls.Find("rtbCard" & X & "I4", True)(0).BackColor = Color.DodgerBlue
                    Controls.Find("rtbCard" & X & "N3", True)(0).BackColor = Color.DodgerBlue
                    ' As in BowTieGame, N3's text is hidden by matching its ForeColor to the
                    ' winning background.
                    Controls.Find("rtbCard" & X & "N3", True)(0).ForeColor = Color.DodgerBlue
                    Controls.Find("rtbCard" & X & "G2", True)(0).BackColor = Color.DodgerBlue
                    Controls.Find("rtbCard" & X & "G4", True)(0).BackColor = Color.DodgerBlue
                    Controls.Find("rtbCard" & X & "O1", True)(0).BackColor = Color.DodgerBlue
                    Controls.Find("rtbCard" & X & "O2", True)(0).BackColor = Color.DodgerBlue
                    Controls.Find("rtbCard" & X & "O3", True)(0).BackColor = Color.DodgerBlue
                    Controls.Find("rtbCard" & X & "O4", True)(0).BackColor = Color.DodgerBlue
                    Controls.Find("rtbCard" & X & "O5", True)(0).BackColor = Color.DodgerBlue

                    ' The flag is only ever set to True here. With several cards completed in one
                    ' pass, every one of them is painted but the flag is simply set again.
                    flagJackpot = True
                End If

            End If
        Next X

    End Sub
End Class
