' Scans registered cards 1 to 10 for a "two lines" win and, on a hit, repaints the winning
' squares. Each square is a control found by a name built from "rtbCard", the card number, a
' letter and a digit, and its BackColor is its state: Red or DodgerBlue counts as marked. A line
' counts only if all five squares are marked and at least one is still Red, so lines already fully
' DodgerBlue are ignored. Squares of counted lines are gathered in the shared twoLineArr, and when
' a card has two or more such lines they are all turned DodgerBlue and the shared flagJackpot is
' set.
Option Explicit On
Imports System.Drawing.Drawing2D
Imports System.Media

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

#Region "Other Methods"
    ' Look for two lines of marked squares on each registered card
    Private Sub TwoEasyLineJackpot()
        ' Card number; it goes straight into control names, so cards 1 to 10 must exist as
        ' lblRegisterCard1 to lblRegisterCard10 and matching rtbCard names.
        Dim i As Integer = 1
        Dim numLine As Integer
        Dim lineNum As Object
        Dim x As Integer

        Do While i <= 10
            numLine = 0
            ' Both the count and the collected squares restart for each card, so lines from
            ' different cards never combine into a win.
            twoLineArr.Clear()
            ' Find(...)(0) assumes the control exists; an empty result makes the index fail.
            ' Unregistered cards are skipped entirely.
            If Me.Controls.Find("lblRegisterCard" & i, True)(0).Text = "Card Registered" Then

                'TWO LINES EASY JACKPOT
                ' Horizontal lines
                For Each lineNum In bingoArr
                    ' A line whose five squares are all already DodgerBlue matches this empty
                    ' branch and is not counted, so a line coloured by an earlier win cannot count
                    ' again. VB's And/Or do not short-circuit, so every Find in the condition
                    ' runs.
                    If Me.Controls.Find("rtbCard" & i & lineNum & "1", True)(0).BackColor = Color.DodgerBlue _
                        And Me.Controls.Find("rtbCard" & i & lineNum & "2", True)(0).BackColor = Color.DodgerBlue _
                        And Me.Controls.Find("rtbCard" & i & lineNum & "3", True)(0).BackColor = Color.DodgerBlue _
                        And Me.Controls.Find("rtbCard" & i & lineNum & "4", True)(0).BackColor = Color.DodgerBlue _
                        And Me.Controls.Find("rtbCard" & i & lineNum & "5", True)(0).BackColor = Color.DodgerBlue Then

                        ' Not cover complete rtb
                    ElseIf (Me.Controls.Find("rtbCard" & i & lineNum & "1", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & i & lineNum & "1", True)(0).BackColor = Color.DodgerBlue) _
                        And (Me.Controls.Find("rtbCard" & i & lineNum & "2", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & i & lineNum & "2", True)(0).BackColor = Color.DodgerBlue) _
                        And (Me.Controls.Find("rtbCard" & i & lineNum & "3", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & i & lineNum & "3", True)(0).BackColor = Color.DodgerBlue) _
                        And (Me.Controls.Find("rtbCard" & i & lineNum & "4", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & i & lineNum & "4", True)(0).BackColor = Color.DodgerBlue) _
                        And (Me.Controls.Find("rtbCard" & i & lineNum & "5", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & i & lineNum & "5", True)(0).BackColor = Color.DodgerBlue) Then

                        ' The squares are kept so they can be recoloured if this card reaches
                        ' two lines. A square shared by two counted lines is added twice,
                        ' which only recolours it twice.
                        twoLineArr.Add(Me.Controls.Find("rtbCard" & i & lineNum & "1", True)(0))
                        twoLineArr.Add(Me.Controls.Find("rtbCard" & i & lineNum & "2", True)(0))
                        twoLineArr.Add(Me.Controls.Find("rtbCard" & i & lineNum & "3", True)(0))
                        twoLineArr.Add(Me.Controls.Find("rtbCard" & i & lineNum & "4", True)(0))
                        twoLineArr.Add(Me.Controls.Find("rtbCard" & i & lineNum & "5", True)(0))
                        ' For example, a line with five Red squares, or four Red and one
                        ' DodgerBlue, reaches here and adds one.
                        numLine += 1
                    End If
                Next

                ' Vertical lines
                For x = 1 To 5
                    ' Here the digit is fixed and the letter runs through B, I, N, G, O, the other
                    ' direction from the loop above.
                    If Me.Controls.Find("rtbCard" & i & "B" & x, True)(0).BackColor = Color.DodgerBlue _
                            And Me.Controls.Find("rtbCard" & i & "I" & x, True)(0).BackColor = Color.DodgerBlue _
                            And Me.Controls.Find("rtbCard" & i & "N" & x, True)(0).BackColor = Color.DodgerBlue _
                            And Me.Controls.Find("rtbCard" & i & "G" & x, True)(0).BackColor = Color.DodgerBlue _
                            And Me.Controls.Find("rtbCard" & i & "O" & x, True)(0).BackColor = Color.DodgerBlue Then

                        'Not cover complete rtb
                    ElseIf (Me.Controls.Find("rtbCard" & i & "B" & x, True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & i & "B" & x, True)(0).BackColor = Color.DodgerBlue) _
                        And (Me.Controls.Find("rtbCard" & i & "I" & x, True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & i & "I" & x, True)(0).BackColor = Color.DodgerBlue) _
                        And (Me.Controls.Find("rtbCard" & i & "N" & x, True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & i & "N" & x, True)(0).BackColor = Color.DodgerBlue) _
                        And (Me.Controls.Find("rtbCard" & i & "G" & x, True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & i & "G" & x, True)(0).BackColor = Color.DodgerBlue) _
                        And (Me.Controls.Find("rtbCard" & i & "O" & x, True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & i & "O" & x, True)(0).BackColor = Color.DodgerBlue) Then

                        ' The same square can already be in the list from a line counted in the
                        ' other direction; the only effect is that it is recoloured twice.
                        twoLineArr.Add(Me.Controls.Find("rtbCard" & i & "B" & x, True)(0))
                        twoLineArr.Add(Me.Controls.Find("rtbCard" & i & "I" & x, True)(0))
                        twoLineArr.Add(Me.Controls.Find("rtbCard" & i & "N" & x, True)(0))
                        twoLineArr.Add(Me.Controls.Find("rtbCard" & i & "G" & x, True)(0))
                        twoLineArr.Add(Me.Controls.Find("rtbCard" & i & "O" & x, True)(0))
                        numLine += 1
                    End If
                Next

                'Diagonal lines
                If Me.Controls.Find("rtbCard" & i & "B1", True)(0).BackColor = Color.DodgerBlue _
                    And Me.Controls.Find("rtbCard" & i & "I2", True)(0).BackColor = Color.DodgerBlue _
                    And Me.Controls.Find("rtbCard" & i & "N3", True)(0).BackColor = Color.DodgerBlue _
                    And Me.Controls.Find("rtbCard" & i & "G4", True)(0).BackColor = Color.DodgerBlue _
                    And Me.Controls.Find("rtbCard" & i & "O5", True)(0).BackColor = Color.DodgerBlue Then

                    'Not cover complete rtb
                ElseIf (Me.Controls.Find("rtbCard" & i & "B1", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & i & "B1", True)(0).BackColor = Color.DodgerBlue) _
                    And (Me.Controls.Find("rtbCard" & i & "I2", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & i & "I2", True)(0).BackColor = Color.DodgerBlue) _
                    And (Me.Controls.Find("rtbCard" & i & "N3", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & i & "N3", True)(0).BackColor = Color.DodgerBlue) _
                    And (Me.Controls.Find("rtbCard" & i & "G4", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & i & "G4", True)(0).BackColor = Color.DodgerBlue) _
                    And (Me.Controls.Find("rtbCard" & i & "O5", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & i & "O5", True)(0).BackColor = Color.DodgerBlue) Then

                    twoLineArr.Add(Me.Controls.Find("rtbCard" & i & "B1", True)(0))
                    twoLineArr.Add(Me.Controls.Find("rtbCard" & i & "I2", True)(0))
                    twoLineArr.Add(Me.Controls.Find("rtbCard" & i & "N3", True)(0))
                    twoLineArr.Add(Me.Controls.Find("rtbCard" & i & "G4", True)(0))
                    twoLineArr.Add(Me.Controls.Find("rtbCard" & i & "O5", True)(0))
                    numLine += 1
                End If

                ' The second diagonal pairs letters with reversed digits, O1 to B5, so it crosses
                ' the first at N3.
                If Me.Controls.Find("rtbCard" & i & "O1", True)(0).BackColor = Color.DodgerBlue _
                    And Me.Controls.Find("rtbCard" & i & "G2", True)(0).BackColor = Color.DodgerBlue _
                    And Me.Controls.Find("rtbCard" & i & "N3", True)(0).BackColor = Color.DodgerBlue _
                    And Me.Controls.Find("rtbCard" & i & "I4", True)(0).BackColor = Color.DodgerBlue _
                    And Me.Controls.Find("rtbCard" & i & "B5", True)(0).BackColor = Color.DodgerBlue Then

                    'Not cover complete rtb
                ElseIf (Me.Controls.Find("rtbCard" & i & "O1", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & i & "O1", True)(0).BackColor = Color.DodgerBlue) _
                    And (Me.Controls.Find("rtbCard" & i & "G2", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & i & "G2", True)(0).BackColor = Color.DodgerBlue) _
                    And (Me.Controls.Find("rtbCard" & i & "N3", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & i & "N3", True)(0).BackColor = Color.DodgerBlue) _
                    And (Me.Controls.Find("rtbCard" & i & "I4", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & i & "I4", True)(0).BackColor = Color.DodgerBlue) _
                    And (Me.Controls.Find("rtbCard" & i & "B5", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & i & "B5", True)(0).BackColor = Color.DodgerBlue) Then

                    twoLineArr.Add(Me.Controls.Find("rtbCard" & i & "O1", True)(0))
                    twoLineArr.Add(Me.Controls.Find("rtbCard" & i & "G2", True)(0))
                    twoLineArr.Add(Me.Controls.Find("rtbCard" & i & "N3", True)(0))
                    twoLineArr.Add(Me.Controls.Find("rtbCard" & i & "I4", True)(0))
                    twoLineArr.Add(Me.Controls.Find("rtbCard" & i & "B5", True)(0))
                    numLine += 1
                End If

                ' Change the color if there is a two easy line
                If numLine >= 2 Then
                    ' Only Option Explicit is set here, so each list element is converted to
                    ' RichTextBox at run time; a list entry of another control type would throw.
                    Dim linerichTextB As RichTextBox
                    For Each linerichTextB In twoLineArr
                        ' Painting DodgerBlue also means these lines now match the empty
                        ' all-DodgerBlue branches on later calls, so the same lines do not win
                        ' again.
                        linerichTextB.BackColor = Color.DodgerBlue
                        ' N3 lies on both diagonals. Matching its ForeColor to its BackColor hides
                        ' its text whenever it is part of a winning line.
                        If linerichTextB.Name.Contains("rtbCard" & i & "N3") Then
                            linerichTextB.ForeColor = Color.DodgerBlue
                        End If
                    Next
                    ' Set only to True here; this routine never resets it, so any reset is left to
                    ' its readers.
                    flagJackpot = True
                    ' The list and the count are also cleared at the top of the loop for the next
                    ' card.
                    twoLineArr.Clear()
                    numLine = 0
                End If

            End If
            ' Runs for every card, registered or not, so more than one card can win in the same
            ' call.
            i += 1
        Loop
    End Sub
#End Region

End Class
