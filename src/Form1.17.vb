' Finds newly completed lines on each of the ten cards whose registration label reads "Card
' Registered", working only on controls named rtbCard plus card number, column letter and row
' digit. A cell counts as covered when its BackColor is Red or DodgerBlue, and a line counts as
' new when all five cells are covered but not all are DodgerBlue yet. A new line is painted fully
' DodgerBlue, so the same line is not counted again on a later call. OneHardLineJackpot checks
' columns and then rows, leaving out lines through the N3 cell. The two horizontal methods check
' rows only and differ just in which shared flag they set. flagJackpot and flagBingo are only ever
' set True here.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Marks new columns and then new rows on each registered card for the jackpot, skipping the
    ''' column and the row that hold the N3 cell.
    ''' </summary>
    Private Sub OneHardLineJackpot()

        ' Every Find below takes element (0) of the result, so if a named control is missing,
        ' indexing the empty array throws instead of skipping the card.
        For ctr As Integer = 1 To 10
            ' Unregistered cards are skipped entirely, so their cell colours never affect the
            ' flag.
            If Me.Controls.Find("lblRegisterCard" & ctr, True)(0).Text = "Card Registered" Then

                ' In the column pass each bingoArr entry is concatenated as the column part of the
                ' name, so for card 3 and entry L the cells are rtbCard3L1 through rtbCard3L5.
                For Each letter As Object In bingoArr
                    ' A column that is already fully DodgerBlue was completed earlier and is
                    ' skipped, so it does not raise flagJackpot again; And and Or do not
                    ' short-circuit, so all lookups always run.
                    If Me.Controls.Find("rtbCard" & ctr & letter & "1", True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & ctr & letter & "2", True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & ctr & letter & "3", True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & ctr & letter & "4", True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & ctr & letter & "5", True)(0).BackColor = Color.DodgerBlue Then
                        Continue For

                    ElseIf Not Me.Controls.Find("rtbCard" & ctr & letter & "3", True)(0).Name.Contains("rtbCard" & ctr & "N3") AndAlso ((Me.Controls.Find("rtbCard" & ctr & letter & "1", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & ctr & letter & "1", True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & ctr & letter & "2", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & ctr & letter & "2", True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & ctr & letter & "3", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & ctr & letter & "3", True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & ctr & letter & "4", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & ctr & letter & "4", True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & ctr & letter & "5", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & ctr & letter & "5", True)(0).BackColor = Color.DodgerBlue)) Then
                        ' Reached only when cell 3's name lacks rtbCard<card>N3, which rules out
                        ' the column holding N3, and every cell is Red or DodgerBlue; a mix of the
                        ' two is accepted, so a column crossing an earlier painted row still
                        ' qualifies.
                        Me.Controls.Find("rtbCard" & ctr & letter & "1", True)(0).BackColor = Color.DodgerBlue
                        Me.Controls.Find("rtbCard" & ctr & letter & "2", True)(0).BackColor = Color.DodgerBlue
                        Me.Controls.Find("rtbCard" & ctr & letter & "3", True)(0).BackColor = Color.DodgerBlue
                        Me.Controls.Find("rtbCard" & ctr & letter & "4", True)(0).BackColor = Color.DodgerBlue
                        Me.Controls.Find("rtbCard" & ctr & letter & "5", True)(0).BackColor = Color.DodgerBlue
                        ' One new column or row is enough to leave this True; nothing in this file
                        ' clears it.
                        flagJackpot = True
                    End If
                Next

                ' The row pass runs after the column pass, so cells just painted by a column count
                ' as covered here: row 2 with B, I, G and O Red and N2 DodgerBlue from a column
                ' passes and is painted.
                For ctr1 As Integer = 1 To 5

                    ' Row ctr1 is made of the B, I, N, G and O cells that share digit ctr1; a
                    ' fully DodgerBlue row is skipped as already counted.
                    If Me.Controls.Find("rtbCard" & ctr & "B" & ctr1, True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & ctr & "I" & ctr1, True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & ctr & "N" & ctr1, True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & ctr & "G" & ctr1, True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & ctr & "O" & ctr1, True)(0).BackColor = Color.DodgerBlue Then
                        Continue For

                    ElseIf Not Me.Controls.Find("rtbCard" & ctr & "N" & ctr1, True)(0).Name.Contains("rtbCard" & ctr & "N3") AndAlso ((Me.Controls.Find("rtbCard" & ctr & "B" & ctr1, True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & ctr & "B" & ctr1, True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & ctr & "I" & ctr1, True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & ctr & "I" & ctr1, True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & ctr & "N" & ctr1, True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & ctr & "N" & ctr1, True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & ctr & "G" & ctr1, True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & ctr & "G" & ctr1, True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & ctr & "O" & ctr1, True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & ctr & "O" & ctr1, True)(0).BackColor = Color.DodgerBlue)) Then
                        ' The name check on the N cell rules out only ctr1 = 3, so the middle row
                        ' never counts toward this jackpot.
                        Me.Controls.Find("rtbCard" & ctr & "B" & ctr1, True)(0).BackColor = Color.DodgerBlue
                        Me.Controls.Find("rtbCard" & ctr & "I" & ctr1, True)(0).BackColor = Color.DodgerBlue
                        Me.Controls.Find("rtbCard" & ctr & "N" & ctr1, True)(0).BackColor = Color.DodgerBlue
                        Me.Controls.Find("rtbCard" & ctr & "G" & ctr1, True)(0).BackColor = Color.DodgerBlue
                        Me.Controls.Find("rtbCard" & ctr & "O" & ctr1, True)(0).BackColor = Color.DodgerBlue
                        flagJackpot = True
                    End If
                Next
            End If
        Next
    End Sub

    ''' <summary>
    ''' Marks each new complete row on registered cards and raises flagBingo; unlike
    ''' OneHardLineJackpot it includes the middle row through N3 and checks no columns.
    ''' </summary>
    Private Sub OneHorizontalLine()

        For ctr As Integer = 1 To 10
            If Me.Controls.Find("lblRegisterCard" & ctr, True)(0).Text = "Card Registered" Then
                For ctr1 As Integer = 1 To 5

                    ' A fully DodgerBlue row is skipped, so repeated calls raise flagBingo only
                    ' for rows that have become covered since the last paint.
                    If Me.Controls.Find("rtbCard" & ctr & "B" & ctr1, True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & ctr & "I" & ctr1, True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & ctr & "N" & ctr1, True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & ctr & "G" & ctr1, True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & ctr & "O" & ctr1, True)(0).BackColor = Color.DodgerBlue Then
                        Continue For

                    ElseIf (Me.Controls.Find("rtbCard" & ctr & "B" & ctr1, True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & ctr & "B" & ctr1, True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & ctr & "I" & ctr1, True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & ctr & "I" & ctr1, True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & ctr & "N" & ctr1, True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & ctr & "N" & ctr1, True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & ctr & "G" & ctr1, True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & ctr & "G" & ctr1, True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & ctr & "O" & ctr1, True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & ctr & "O" & ctr1, True)(0).BackColor = Color.DodgerBlue) Then

                        ' To get here, every cell in the row must be Red or DodgerBlue, including
                        ' N3 when ctr1 is 3.
                        Me.Controls.Find("rtbCard" & ctr & "B" & ctr1, True)(0).BackColor = Color.DodgerBlue
                        Me.Controls.Find("rtbCard" & ctr & "I" & ctr1, True)(0).BackColor = Color.DodgerBlue
                        Me.Controls.Find("rtbCard" & ctr & "N" & ctr1, True)(0).BackColor = Color.DodgerBlue
                        ' This is true only for row 3, where the N3 cell also gets a DodgerBlue
                        ' ForeColor as well as its back colour.
                        If Me.Controls.Find("rtbCard" & ctr & "N" & ctr1, True)(0).Name.Contains("rtbCard" & ctr & "N3") Then
                            Me.Controls.Find("rtbCard" & ctr & "N" & ctr1, True)(0).ForeColor = Color.DodgerBlue
                        End If
                        Me.Controls.Find("rtbCard" & ctr & "G" & ctr1, True)(0).BackColor = Color.DodgerBlue
                        Me.Controls.Find("rtbCard" & ctr & "O" & ctr1, True)(0).BackColor = Color.DodgerBlue
                        ' Only ever set True; no method in this file resets it.
                        flagBingo = True
                    End If
                Next
            End If
        Next
    End Sub

    ''' <summary>
    ''' Uses the same row scan and painting as OneHorizontalLine, including the middle row and the
    ''' N3 ForeColor change, but reports through flagJackpot instead of flagBingo.
    ''' </summary>
    Private Sub OneHorizontalLineJackpot()

        For ctr As Integer = 1 To 10
            If Me.Controls.Find("lblRegisterCard" & ctr, True)(0).Text = "Card Registered" Then
                For ctr1 As Integer = 1 To 5

                    ' Rows already painted by OneHorizontalLine or OneHardLineJackpot are
                    ' DodgerBlue and are skipped here, so the order in which these methods run
                    ' decides which flag a given row raises.
                    If Me.Controls.Find("rtbCard" & ctr & "B" & ctr1, True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & ctr & "I" & ctr1, True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & ctr & "N" & ctr1, True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & ctr & "G" & ctr1, True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & ctr & "O" & ctr1, True)(0).BackColor = Color.DodgerBlue Then
                        Continue For

                    ElseIf (Me.Controls.Find("rtbCard" & ctr & "B" & ctr1, True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & ctr & "B" & ctr1, True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & ctr & "I" & ctr1, True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & ctr & "I" & ctr1, True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & ctr & "N" & ctr1, True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & ctr & "N" & ctr1, True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & ctr & "G" & ctr1, True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & ctr & "G" & ctr1, True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & ctr & "O" & ctr1, True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & ctr & "O" & ctr1, True)(0).BackColor = Color.DodgerBlue) Then

                        Me.Controls.Find("rtbCard" & ctr & "B" & ctr1, True)(0).BackColor = Color.DodgerBlue
                        Me.Controls.Find("rtbCard" & ctr & "I" & ctr1, True)(0).BackColor = Color.DodgerBlue
                        Me.Controls.Find("rtbCard" & ctr & "N" & ctr1, True)(0).BackColor = Color.DodgerBlue
                        If Me.Controls.Find("rtbCard" & ctr & "N" & ctr1, True)(0).Name.Contains("rtbCard" & ctr & "N3") Then
                            Me.Controls.Find("rtbCard" & ctr & "N" & ctr1, True)(0).ForeColor = Color.DodgerBlue
                        End If
                        Me.Controls.Find("rtbCard" & ctr & "G" & ctr1, True)(0).BackColor = Color.DodgerBlue
                        Me.Controls.Find("rtbCard" & ctr & "O" & ctr1, True)(0).BackColor = Color.DodgerBlue
                        flagJackpot = True
                    End If
                Next
            End If
        Next
    End Sub

End Class
