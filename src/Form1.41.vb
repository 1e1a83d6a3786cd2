' Scans up to ten bingo cards on the form and, for each registered one, checks its five lettered
' columns B, I, N, G and O for whether all five cells are marked. Cells are RichTextBox controls
' found by composed names such as rtbCard3G4, and their back colour carries the state: Red or
' DodgerBlue counts as marked, while a column already entirely DodgerBlue is left out. When
' exactly four columns qualify, their twenty cells are repainted DodgerBlue and the shared
' flagBingo field is raised for other code to act on. Everything is recomputed from the current
' control colours on each call, with only local variables between steps.
Option Strict On

Imports System.Net.Sockets
Imports System.Threading.Thread


Partial Public Class Form1
    Inherits Form

    ''' <summary>
    ''' Each call rebuilds its counts from the colours on screen, so it can run again after any cell
    ''' changes; it reports only through cell colours and flagBingo.
    ''' </summary>
    Private Sub FourVerticalLines()
        ' Card numbers 1 through 10 go straight into control names. Controls.Find searches nested
        ' containers too, and indexing (0) throws if a composed name has no matching control.
        For cardNumber = 1 To 10
            ' Only cards whose status label reads exactly "Card Registered" are examined; any
            ' other text skips the card entirely.
            If Me.Controls.Find("lblRegisterCard" & cardNumber, True)(0).Text = "Card Registered" Then
                ' B counts, per card, the columns found fully marked but not yet all blue, and
                ' starts at zero for every card.
                Dim B As Integer
                B = 0
                ' Holds the cells of each qualifying column so they can be recoloured together
                ' once the final count is known.
                Dim lstToChange As New ArrayList
                ' A column whose five cells are all DodgerBlue has already been painted, so it is
                ' skipped and adds nothing to B. And and Or here do not short-circuit, so every
                ' Find in the condition runs.
                If Me.Controls.Find("rtbCard" & cardNumber & "B1", True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & cardNumber & "B2", True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & cardNumber & "B3", True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & cardNumber & "B4", True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & cardNumber & "B5", True)(0).BackColor = Color.DodgerBlue Then
                    'Do nothing 
                ElseIf (Me.Controls.Find("rtbCard" & cardNumber & "B1", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & cardNumber & "B1", True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & cardNumber & "B2", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & cardNumber & "B2", True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & cardNumber & "B3", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & cardNumber & "B3", True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & cardNumber & "B4", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & cardNumber & "B4", True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & cardNumber & "B5", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & cardNumber & "B5", True)(0).BackColor = Color.DodgerBlue) Then
                    ' Only a column that passes this test adds its five cells, B1 to B5 in order,
                    ' to the list.
                    B = B + 1
                    For i = 1 To 5
                        lstToChange.Add(Me.Controls.Find("rtbCard" & cardNumber & "B" & i, True)(0))
                    Next
                End If


                If Me.Controls.Find("rtbCard" & cardNumber & "I1", True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & cardNumber & "I2", True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & cardNumber & "I3", True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & cardNumber & "I4", True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & cardNumber & "I5", True)(0).BackColor = Color.DodgerBlue Then
                    'Do nothing 
                ElseIf (Me.Controls.Find("rtbCard" & cardNumber & "I1", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & cardNumber & "I1", True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & cardNumber & "I2", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & cardNumber & "I2", True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & cardNumber & "I3", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & cardNumber & "I3", True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & cardNumber & "I4", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & cardNumber & "I4", True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & cardNumber & "I5", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & cardNumber & "I5", True)(0).BackColor = Color.DodgerBlue) Then
                    B = B + 1
                    For i = 1 To 5
                        lstToChange.Add(Me.Controls.Find("rtbCard" & cardNumber & "I" & i, True)(0))
                    Next
                End If


                ' Same test for the N column; its cell N3 gets extra handling when repainted
                ' below.
                If Me.Controls.Find("rtbCard" & cardNumber & "N1", True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & cardNumber & "N2", True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & cardNumber & "N3", True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & cardNumber & "N4", True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & cardNumber & "N5", True)(0).BackColor = Color.DodgerBlue Then
                    'Do nothing 
                ElseIf (Me.Controls.Find("rtbCard" & cardNumber & "N1", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & cardNumber & "N1", True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & cardNumber & "N2", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & cardNumber & "N2", True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & cardNumber & "N3", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & cardNumber & "N3", True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & cardNumber & "N4", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & cardNumber & "N4", True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & cardNumber & "N5", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & cardNumber & "N5", True)(0).BackColor = Color.DodgerBlue) Then
                    B = B + 1
                    For i = 1 To 5
                        lstToChange.Add(Me.Controls.Find("rtbCard" & cardNumber & "N" & i, True)(0))
                    Next
                End If


                ' Same test for the G column, cells G1 to G5.
                If Me.Controls.Find("rtbCard" & cardNumber & "G1", True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & cardNumber & "G2", True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & cardNumber & "G3", True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & cardNumber & "G4", True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & cardNumber & "G5", True)(0).BackColor = Color.DodgerBlue Then
                    'Do nothing 
                ElseIf (Me.Controls.Find("rtbCard" & cardNumber & "G1", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & cardNumber & "G1", True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & cardNumber & "G2", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & cardNumber & "G2", True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & cardNumber & "G3", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & cardNumber & "G3", True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & cardNumber & "G4", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & cardNumber & "G4", True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & cardNumber & "G5", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & cardNumber & "G5", True)(0).BackColor = Color.DodgerBlue) Then
                    B = B + 1
                    For i = 1 To 5
                        lstToChange.Add(Me.Controls.Find("rtbCard" & cardNumber & "G" & i, True)(0))
                    Next
                End If


                ' Same test for the O column, cells O1 to O5.
                If Me.Controls.Find("rtbCard" & cardNumber & "O1", True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & cardNumber & "O2", True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & cardNumber & "O3", True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & cardNumber & "O4", True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & cardNumber & "O5", True)(0).BackColor = Color.DodgerBlue Then
                    'Do nothing 
                ElseIf (Me.Controls.Find("rtbCard" & cardNumber & "O1", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & cardNumber & "O1", True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & cardNumber & "O2", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & cardNumber & "O2", True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & cardNumber & "O3", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & cardNumber & "O3", True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & cardNumber & "O4", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & cardNumber & "O4", True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & cardNumber & "O5", True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & cardNumber & "O5", True)(0).BackColor = Color.DodgerBlue) Then
                    B = B + 1
                    For i = 1 To 5
                        lstToChange.Add(Me.Controls.Find("rtbCard" & cardNumber & "O" & i, True)(0))
                    Next
                End If

                ' The check is for exactly four. Example: B, I, G and O each hold only Red and
                ' DodgerBlue cells (not all blue) and N has a cell of another colour, so B ends at
                ' 4 and those 20 cells are repainted; if N also qualified, B would be 5 and
                ' nothing would be repainted.
                If B = 4 Then
                    ' For Each converts each stored Control to RichTextBox, which throws if a
                    ' found control is of another type.
                    For Each numbers As RichTextBox In lstToChange
                        numbers.BackColor = Color.DodgerBlue
                        ' Matching the fore colour of N3 to its new back colour hides its text;
                        ' this only happens when the N column is among the repainted ones.
                        If numbers.Name.Contains("N3") Then
                            numbers.ForeColor = Color.DodgerBlue
                        End If
                    Next
                    ' Only ever set to True here; this method never clears it, and it stays set
                    ' while the loop goes on to later cards.
                    flagBingo = True
                End If
            End If

        Next
    End Sub

End Class
