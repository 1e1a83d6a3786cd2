' Scans up to ten bingo cards on the form for three-by-three blocks of covered squares that have
' not been claimed yet. It paints the squares of those blocks DodgerBlue and sets the shared
' flagBingo field. A card is handled only when its registration label reads "Card Registered", and
' its squares are found by name through recursive Controls.Find calls, so all board state lives in
' the colors of the controls. For each card the nine blocks are tested in a fixed order: rows 1-3,
' then 2-4, then 3-5, each with the B-I-N, I-N-G and N-G-O spans. Nothing is repainted until all
' nine tests of a card are done, so each test sees the colors as they were before this pass.
Partial Public Class Form1
    Inherits Form

#Region "7+2=9"
    ''' <summary>
    ''' Looks for a finished three-by-three block on each registered card. Squares are named
    ''' rtbCard{card}{column letter}{row}, such as rtbCard7G4. A five-by-five card has nine such
    ''' blocks: three column spans (B-I-N, I-N-G, N-G-O) times three row spans (1-3, 2-4, 3-5). A
    ''' block is finished when all nine squares are Red or DodgerBlue. A win is applied when at
    ''' least one finished block on a card is new.
    ''' </summary>
    Private Sub SetOf9()
        ' Card number, 1 to 10. It forms the card part of every control name built below, so card
        ' 7 gives names such as lblRegisterCard7 and rtbCard7B1.
        Dim i As Integer
        ' combo1, combo2 and combo3 hold the three row numbers of the current row span. They start
        ' at 1, 2, 3 and are each raised by one twice, giving 2, 3, 4 and then 3, 4, 5, so no name
        ' built here uses a row above 5.
        Dim combo1 As Integer
        Dim combo2 As Integer
        Dim combo3 As Integer
        ' Collects the squares of every newly finished block on the current card. A square shared
        ' by two new blocks is added twice, which does no harm because each entry gets the same
        ' color change.
        Dim bingolist As ArrayList
        ' Declared as RichTextBox, so the For Each further down converts each collected Control to
        ' that type; every square must therefore be a RichTextBox, or the conversion throws
        ' InvalidCastException.
        Dim rtbNum As RichTextBox

        ' Card numbers are fixed at 1 through 10. Find returns an empty array when no control has
        ' the name, and indexing that array with (0) throws IndexOutOfRangeException, so
        ' lblRegisterCard1 to lblRegisterCard10 and all squares of each registered card must exist
        ' on the form.
        For i = 1 To 10
            ' Passing True makes Find search nested containers as well, so labels inside panels or
            ' group boxes are found. The text must equal "Card Registered" exactly, including
            ' case, or the whole card is skipped and none of its squares are read.
            If Me.Controls.Find("lblRegisterCard" & i, True)(0).Text = "Card Registered" Then
                ' The list is created inside the registration test, once per card. Unregistered
                ' cards never touch it, and the Count test below sees only the current card's
                ' squares.
                bingolist = New ArrayList
                ' The rows are reset for every card because the two shifts further down leave them
                ' at 3, 4, 5 when the previous card finishes.
                combo1 = 1
                combo2 = 2
                ' Each block test below follows one pattern. The If branch does nothing when all
                ' nine squares are already DodgerBlue, treating the block as finished in an
                ' earlier pass. The ElseIf accepts a block whose squares are all Red or DodgerBlue
                ' with at least one not DodgerBlue. VB's And and Or don't short-circuit, so every
                ' Find in a condition runs even after an earlier term is False. The ElseIf is
                ' evaluated only when the If fails.
                combo3 = 3
                'Check if bingo is already perfected
                If Me.Controls.Find("rtbCard" & i & "B" & combo1, True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & i & "B" & combo2, True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & i & "B" & combo3, True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & i & "I" & combo1, True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & i & "I" & combo2, True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & i & "I" & combo3, True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & i & "N" & combo1, True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & i & "N" & combo2, True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & i & "N" & combo3, True)(0).BackColor = Color.DodgerBlue Then
                    'dont do anything
                ElseIf (Me.Controls.Find("rtbCard" & i & "B" & combo1, True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & i & "B" & combo1, True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & i & "B" & combo2, True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & i & "B" & combo2, True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & i & "B" & combo3, True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & i & "B" & combo3, True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & i & "I" & combo1, True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & i & "I" & combo1, True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & i & "I" & combo2, True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & i & "I" & combo2, True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & i & "I" & combo3, True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & i & "I" & combo3, True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & i & "N" & combo1, True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & i & "N" & combo1, True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & i & "N" & combo2, True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & i & "N" & combo2, True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & i & "N" & combo3, True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & i & "N" & combo3, True)(0).BackColor = Color.DodgerBlue) Then
                    'Prepare for perfecting the bingo
                    bingolist.Add(Me.Controls.Find("rtbCard" & i & "B" & combo1, True)(0))
                    ' These nine Adds, counting the one just above, repeat the exact nine names
                    ' checked in the ElseIf. A name changed in one place must be changed in the
                    ' other, or a block would be tested on one set of squares and painted on
                    ' another.
                    bingolist.Add(Me.Controls.Find("rtbCard" & i & "B" & combo2, True)(0))
                    bingolist.Add(Me.Controls.Find("rtbCard" & i & "B" & combo3, True)(0))
                    bingolist.Add(Me.Controls.Find("rtbCard" & i & "I" & combo1, True)(0))
                    bingolist.Add(Me.Controls.Find("rtbCard" & i & "I" & combo2, True)(0))
                    bingolist.Add(Me.Controls.Find("rtbCard" & i & "I" & combo3, True)(0))
                    bingolist.Add(Me.Controls.Find("rtbCard" & i & "N" & combo1, True)(0))
                    bingolist.Add(Me.Controls.Find("rtbCard" & i & "N" & combo2, True)(0))
                    bingolist.Add(Me.Controls.Find("rtbCard" & i & "N" & combo3, True)(0))
                End If

                ' I-N-G span, rows 1-3. Some of these squares may already be DodgerBlue from an
                ' overlapping block finished earlier while the rest are Red. Then the If fails
                ' because not all nine are blue, the ElseIf passes, and all nine are added. A new
                ' block may therefore share squares with blocks claimed before.
                If Me.Controls.Find("rtbCard" & i & "I" & combo1, True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & i & "I" & combo2, True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & i & "I" & combo3, True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & i & "N" & combo1, True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & i & "N" & combo2, True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & i & "N" & combo3, True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & i & "G" & combo1, True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & i & "G" & combo2, True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & i & "G" & combo3, True)(0).BackColor = Color.DodgerBlue Then
                    'Dont do anything
                ElseIf (Me.Controls.Find("rtbCard" & i & "I" & combo1, True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & i & "I" & combo1, True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & i & "I" & combo2, True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & i & "I" & combo2, True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & i & "I" & combo3, True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & i & "I" & combo3, True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & i & "N" & combo1, True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & i & "N" & combo1, True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & i & "N" & combo2, True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & i & "N" & combo2, True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & i & "N" & combo3, True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & i & "N" & combo3, True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & i & "G" & combo1, True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & i & "G" & combo1, True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & i & "G" & combo2, True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & i & "G" & combo2, True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & i & "G" & combo3, True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & i & "G" & combo3, True)(0).BackColor = Color.DodgerBlue) Then
                    'Perfect the bingo
                    bingolist.Add(Me.Controls.Find("rtbCard" & i & "I" & combo1, True)(0))
                    bingolist.Add(Me.Controls.Find("rtbCard" & i & "I" & combo2, True)(0))
                    bingolist.Add(Me.Controls.Find("rtbCard" & i & "I" & combo3, True)(0))
                    bingolist.Add(Me.Controls.Find("rtbCard" & i & "N" & combo1, True)(0))
                    bingolist.Add(Me.Controls.Find("rtbCard" & i & "N" & combo2, True)(0))
                    bingolist.Add(Me.Controls.Find("rtbCard" & i & "N" & combo3, True)(0))
                    bingolist.Add(Me.Controls.Find("rtbCard" & i & "G" & combo1, True)(0))
                    bingolist.Add(Me.Controls.Find("rtbCard" & i & "G" & combo2, True)(0))
                    bingolist.Add(Me.Controls.Find("rtbCard" & i & "G" & combo3, True)(0))
                End If

                ' N-G-O span, rows 1-3, the last column span for this row span. O appears only in
                ' this span and B only in B-I-N, while N is in all three spans. So one N square
                ' can be added up to three times within a single row span.
                If Me.Controls.Find("rtbCard" & i & "N" & combo1, True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & i & "N" & combo2, True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & i & "N" & combo3, True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & i & "G" & combo1, True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & i & "G" & combo2, True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & i & "G" & combo3, True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & i & "O" & combo1, True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & i & "O" & combo2, True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & i & "O" & combo3, True)(0).BackColor = Color.DodgerBlue Then
                    'dont do anything
                ElseIf (Me.Controls.Find("rtbCard" & i & "N" & combo1, True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & i & "N" & combo1, True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & i & "N" & combo2, True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & i & "N" & combo2, True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & i & "N" & combo3, True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & i & "N" & combo3, True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & i & "G" & combo1, True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & i & "G" & combo1, True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & i & "G" & combo2, True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & i & "G" & combo2, True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & i & "G" & combo3, True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & i & "G" & combo3, True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & i & "O" & combo1, True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & i & "O" & combo1, True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & i & "O" & combo2, True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & i & "O" & combo2, True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & i & "O" & combo3, True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & i & "O" & combo3, True)(0).BackColor = Color.DodgerBlue) Then
                    'Perfect the bingo
                    bingolist.Add(Me.Controls.Find("rtbCard" & i & "N" & combo1, True)(0))
                    ' These N and G squares may already be in the list from the B-I-N and I-N-G
                    ' tests of the same rows. The duplicates only raise Count in steps of nine and
                    ' change nothing else.
                    bingolist.Add(Me.Controls.Find("rtbCard" & i & "N" & combo2, True)(0))
                    bingolist.Add(Me.Controls.Find("rtbCard" & i & "N" & combo3, True)(0))
                    bingolist.Add(Me.Controls.Find("rtbCard" & i & "G" & combo1, True)(0))
                    bingolist.Add(Me.Controls.Find("rtbCard" & i & "G" & combo2, True)(0))
                    bingolist.Add(Me.Controls.Find("rtbCard" & i & "G" & combo3, True)(0))
                    bingolist.Add(Me.Controls.Find("rtbCard" & i & "O" & combo1, True)(0))
                    bingolist.Add(Me.Controls.Find("rtbCard" & i & "O" & combo2, True)(0))
                    bingolist.Add(Me.Controls.Find("rtbCard" & i & "O" & combo3, True)(0))
                End If
                'First Perfect Combination
                combo1 = combo1 + 1
                ' Together with combo1 just above, this shifts the row span from 1-3 to 2-4. The
                ' three column tests then repeat unchanged with the new row values.
                combo2 = combo2 + 1
                combo3 = combo3 + 1
                '/*Second Perfect Combination*/'
                If Me.Controls.Find("rtbCard" & i & "B" & combo1, True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & i & "B" & combo2, True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & i & "B" & combo3, True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & i & "I" & combo1, True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & i & "I" & combo2, True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & i & "I" & combo3, True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & i & "N" & combo1, True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & i & "N" & combo2, True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & i & "N" & combo3, True)(0).BackColor = Color.DodgerBlue Then
                    'Dont do anything
                ElseIf (Me.Controls.Find("rtbCard" & i & "B" & combo1, True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & i & "B" & combo1, True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & i & "B" & combo2, True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & i & "B" & combo2, True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & i & "B" & combo3, True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & i & "B" & combo3, True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & i & "I" & combo1, True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & i & "I" & combo1, True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & i & "I" & combo2, True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & i & "I" & combo2, True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & i & "I" & combo3, True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & i & "I" & combo3, True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & i & "N" & combo1, True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & i & "N" & combo1, True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & i & "N" & combo2, True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & i & "N" & combo2, True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & i & "N" & combo3, True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & i & "N" & combo3, True)(0).BackColor = Color.DodgerBlue) Then
                    'Perfect the bingo
                    bingolist.Add(Me.Controls.Find("rtbCard" & i & "B" & combo1, True)(0))
                    bingolist.Add(Me.Controls.Find("rtbCard" & i & "B" & combo2, True)(0))
                    bingolist.Add(Me.Controls.Find("rtbCard" & i & "B" & combo3, True)(0))
                    bingolist.Add(Me.Controls.Find("rtbCard" & i & "I" & combo1, True)(0))
                    bingolist.Add(Me.Controls.Find("rtbCard" & i & "I" & combo2, True)(0))
                    bingolist.Add(Me.Controls.Find("rtbCard" & i & "I" & combo3, True)(0))
                    bingolist.Add(Me.Controls.Find("rtbCard" & i & "N" & combo1, True)(0))
                    bingolist.Add(Me.Controls.Find("rtbCard" & i & "N" & combo2, True)(0))
                    bingolist.Add(Me.Controls.Find("rtbCard" & i & "N" & combo3, True)(0))
                End If

                ' I-N-G span, rows 2-4. Suppose this block was claimed in an earlier call, so all
                ' nine squares are DodgerBlue. The If then matches and nothing is added, so an old
                ' block cannot set flagBingo again on its own.
                If Me.Controls.Find("rtbCard" & i & "I" & combo1, True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & i & "I" & combo2, True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & i & "I" & combo3, True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & i & "N" & combo1, True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & i & "N" & combo2, True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & i & "N" & combo3, True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & i & "G" & combo1, True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & i & "G" & combo2, True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & i & "G" & combo3, True)(0).BackColor = Color.DodgerBlue Then
                    'Dont do anything
                ElseIf (Me.Controls.Find("rtbCard" & i & "I" & combo1, True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & i & "I" & combo1, True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & i & "I" & combo2, True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & i & "I" & combo2, True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & i & "I" & combo3, True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & i & "I" & combo3, True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & i & "N" & combo1, True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & i & "N" & combo1, True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & i & "N" & combo2, True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & i & "N" & combo2, True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & i & "N" & combo3, True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & i & "N" & combo3, True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & i & "G" & combo1, True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & i & "G" & combo1, True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & i & "G" & combo2, True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & i & "G" & combo2, True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & i & "G" & combo3, True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & i & "G" & combo3, True)(0).BackColor = Color.DodgerBlue) Then
                    'Perfect the bingo
                    bingolist.Add(Me.Controls.Find("rtbCard" & i & "I" & combo1, True)(0))
                    bingolist.Add(Me.Controls.Find("rtbCard" & i & "I" & combo2, True)(0))
                    bingolist.Add(Me.Controls.Find("rtbCard" & i & "I" & combo3, True)(0))
                    bingolist.Add(Me.Controls.Find("rtbCard" & i & "N" & combo1, True)(0))
                    bingolist.Add(Me.Controls.Find("rtbCard" & i & "N" & combo2, True)(0))
                    bingolist.Add(Me.Controls.Find("rtbCard" & i & "N" & combo3, True)(0))
                    bingolist.Add(Me.Controls.Find("rtbCard" & i & "G" & combo1, True)(0))
                    bingolist.Add(Me.Controls.Find("rtbCard" & i & "G" & combo2, True)(0))
                    bingolist.Add(Me.Controls.Find("rtbCard" & i & "G" & combo3, True)(0))
                End If

                ' N-G-O span, rows 2-4. After the six tests of rows 1-3 and 2-4, bingolist holds a
                ' multiple of nine entries, from 0 up to 54.
                If Me.Controls.Find("rtbCard" & i & "N" & combo1, True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & i & "N" & combo2, True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & i & "N" & combo3, True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & i & "G" & combo1, True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & i & "G" & combo2, True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & i & "G" & combo3, True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & i & "O" & combo1, True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & i & "O" & combo2, True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & i & "O" & combo3, True)(0).BackColor = Color.DodgerBlue Then
                    'Dont do anything
                ElseIf (Me.Controls.Find("rtbCard" & i & "N" & combo1, True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & i & "N" & combo1, True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & i & "N" & combo2, True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & i & "N" & combo2, True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & i & "N" & combo3, True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & i & "N" & combo3, True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & i & "G" & combo1, True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & i & "G" & combo1, True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & i & "G" & combo2, True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & i & "G" & combo2, True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & i & "G" & combo3, True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & i & "G" & combo3, True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & i & "O" & combo1, True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & i & "O" & combo1, True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & i & "O" & combo2, True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & i & "O" & combo2, True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & i & "O" & combo3, True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & i & "O" & combo3, True)(0).BackColor = Color.DodgerBlue) Then
                    'Perfect the bingo
                    bingolist.Add(Me.Controls.Find("rtbCard" & i & "N" & combo1, True)(0))
                    bingolist.Add(Me.Controls.Find("rtbCard" & i & "N" & combo2, True)(0))
                    bingolist.Add(Me.Controls.Find("rtbCard" & i & "N" & combo3, True)(0))
                    bingolist.Add(Me.Controls.Find("rtbCard" & i & "G" & combo1, True)(0))
                    bingolist.Add(Me.Controls.Find("rtbCard" & i & "G" & combo2, True)(0))
                    bingolist.Add(Me.Controls.Find("rtbCard" & i & "G" & combo3, True)(0))
                    bingolist.Add(Me.Controls.Find("rtbCard" & i & "O" & combo1, True)(0))
                    bingolist.Add(Me.Controls.Find("rtbCard" & i & "O" & combo2, True)(0))
                    bingolist.Add(Me.Controls.Find("rtbCard" & i & "O" & combo3, True)(0))
                End If
                'Second Perfect Combination
                combo1 = combo1 + 1
                ' Second and last shift, to rows 3-5. Only two shifts are made, matching the three
                ' row spans of a five-row card.
                combo2 = combo2 + 1
                combo3 = combo3 + 1
                '/*Third Perfect Combination*/'
                If Me.Controls.Find("rtbCard" & i & "B" & combo1, True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & i & "B" & combo2, True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & i & "B" & combo3, True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & i & "I" & combo1, True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & i & "I" & combo2, True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & i & "I" & combo3, True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & i & "N" & combo1, True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & i & "N" & combo2, True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & i & "N" & combo3, True)(0).BackColor = Color.DodgerBlue Then
                    'Dont do anything
                ElseIf (Me.Controls.Find("rtbCard" & i & "B" & combo1, True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & i & "B" & combo1, True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & i & "B" & combo2, True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & i & "B" & combo2, True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & i & "B" & combo3, True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & i & "B" & combo3, True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & i & "I" & combo1, True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & i & "I" & combo1, True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & i & "I" & combo2, True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & i & "I" & combo2, True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & i & "I" & combo3, True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & i & "I" & combo3, True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & i & "N" & combo1, True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & i & "N" & combo1, True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & i & "N" & combo2, True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & i & "N" & combo2, True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & i & "N" & combo3, True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & i & "N" & combo3, True)(0).BackColor = Color.DodgerBlue) Then
                    'Perfect the bingo
                    bingolist.Add(Me.Controls.Find("rtbCard" & i & "B" & combo1, True)(0))
                    bingolist.Add(Me.Controls.Find("rtbCard" & i & "B" & combo2, True)(0))
                    bingolist.Add(Me.Controls.Find("rtbCard" & i & "B" & combo3, True)(0))
                    bingolist.Add(Me.Controls.Find("rtbCard" & i & "I" & combo1, True)(0))
                    bingolist.Add(Me.Controls.Find("rtbCard" & i & "I" & combo2, True)(0))
                    bingolist.Add(Me.Controls.Find("rtbCard" & i & "I" & combo3, True)(0))
                    bingolist.Add(Me.Controls.Find("rtbCard" & i & "N" & combo1, True)(0))
                    bingolist.Add(Me.Controls.Find("rtbCard" & i & "N" & combo2, True)(0))
                    bingolist.Add(Me.Controls.Find("rtbCard" & i & "N" & combo3, True)(0))
                End If

                ' I-N-G span, rows 3-5. Its squares in rows 3 and 4 were also read by the rows 2-4
                ' test of the same columns. Those squares still show their pre-pass colors here
                ' because painting waits until after the ninth test.
                If Me.Controls.Find("rtbCard" & i & "I" & combo1, True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & i & "I" & combo2, True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & i & "I" & combo3, True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & i & "N" & combo1, True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & i & "N" & combo2, True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & i & "N" & combo3, True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & i & "G" & combo1, True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & i & "G" & combo2, True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & i & "G" & combo3, True)(0).BackColor = Color.DodgerBlue Then
                    'Dont do anything
                ElseIf (Me.Controls.Find("rtbCard" & i & "I" & combo1, True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & i & "I" & combo1, True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & i & "I" & combo2, True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & i & "I" & combo2, True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & i & "I" & combo3, True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & i & "I" & combo3, True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & i & "N" & combo1, True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & i & "N" & combo1, True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & i & "N" & combo2, True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & i & "N" & combo2, True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & i & "N" & combo3, True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & i & "N" & combo3, True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & i & "G" & combo1, True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & i & "G" & combo1, True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & i & "G" & combo2, True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & i & "G" & combo2, True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & i & "G" & combo3, True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & i & "G" & combo3, True)(0).BackColor = Color.DodgerBlue) Then
                    'Perfect the bingo
                    bingolist.Add(Me.Controls.Find("rtbCard" & i & "I" & combo1, True)(0))
                    bingolist.Add(Me.Controls.Find("rtbCard" & i & "I" & combo2, True)(0))
                    bingolist.Add(Me.Controls.Find("rtbCard" & i & "I" & combo3, True)(0))
                    bingolist.Add(Me.Controls.Find("rtbCard" & i & "N" & combo1, True)(0))
                    bingolist.Add(Me.Controls.Find("rtbCard" & i & "N" & combo2, True)(0))
                    bingolist.Add(Me.Controls.Find("rtbCard" & i & "N" & combo3, True)(0))
                    bingolist.Add(Me.Controls.Find("rtbCard" & i & "G" & combo1, True)(0))
                    bingolist.Add(Me.Controls.Find("rtbCard" & i & "G" & combo2, True)(0))
                    bingolist.Add(Me.Controls.Find("rtbCard" & i & "G" & combo3, True)(0))
                End If

                ' N-G-O span, rows 3-5, the ninth and last test. After it, bingolist holds nine
                ' entries for each newly finished block, so Count is 0, 9, 18 and so on, up to 81
                ' if all nine blocks are new at once.
                If Me.Controls.Find("rtbCard" & i & "N" & combo1, True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & i & "N" & combo2, True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & i & "N" & combo3, True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & i & "G" & combo1, True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & i & "G" & combo2, True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & i & "G" & combo3, True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & i & "O" & combo1, True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & i & "O" & combo2, True)(0).BackColor = Color.DodgerBlue And Me.Controls.Find("rtbCard" & i & "O" & combo3, True)(0).BackColor = Color.DodgerBlue Then
                    'Dont do anything
                ElseIf (Me.Controls.Find("rtbCard" & i & "N" & combo1, True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & i & "N" & combo1, True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & i & "N" & combo2, True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & i & "N" & combo2, True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & i & "N" & combo3, True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & i & "N" & combo3, True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & i & "G" & combo1, True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & i & "G" & combo1, True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & i & "G" & combo2, True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & i & "G" & combo2, True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & i & "G" & combo3, True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & i & "G" & combo3, True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & i & "O" & combo1, True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & i & "O" & combo1, True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & i & "O" & combo2, True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & i & "O" & combo2, True)(0).BackColor = Color.DodgerBlue) And (Me.Controls.Find("rtbCard" & i & "O" & combo3, True)(0).BackColor = Color.Red Or Me.Controls.Find("rtbCard" & i & "O" & combo3, True)(0).BackColor = Color.DodgerBlue) Then
                    'Perfect the bingo
                    bingolist.Add(Me.Controls.Find("rtbCard" & i & "N" & combo1, True)(0))
                    bingolist.Add(Me.Controls.Find("rtbCard" & i & "N" & combo2, True)(0))
                    bingolist.Add(Me.Controls.Find("rtbCard" & i & "N" & combo3, True)(0))
                    bingolist.Add(Me.Controls.Find("rtbCard" & i & "G" & combo1, True)(0))
                    bingolist.Add(Me.Controls.Find("rtbCard" & i & "G" & combo2, True)(0))
                    bingolist.Add(Me.Controls.Find("rtbCard" & i & "G" & combo3, True)(0))
                    bingolist.Add(Me.Controls.Find("rtbCard" & i & "O" & combo1, True)(0))
                    bingolist.Add(Me.Controls.Find("rtbCard" & i & "O" & combo2, True)(0))
                    bingolist.Add(Me.Controls.Find("rtbCard" & i & "O" & combo3, True)(0))
                End If


                ' Nine means one block on this card is newly finished. A count of
                ' 0 means none. If two blocks finish in the same pass, for example B-I-N at rows
                ' 1-3 and at rows 2-4, the count is 18. Then both blocks are highlighted and
                ' flagBingo is set by this card.
                If bingolist.Count >= 9 Then
                    ' Every collected square is set to DodgerBlue, including squares that were
                    ' already that color. On any later call, a block whose nine squares were all
                    ' collected here matches the If branch above and is skipped.
                    For Each rtbNum In bingolist
                        rtbNum.BackColor = Color.DodgerBlue
                        'center
                        If rtbNum.Name.Contains("N3") Then
                            rtbNum.ForeColor = Color.DodgerBlue
                        End If
                    Next

                    ' This is reached once for each card with a new block, so it can run several
                    ' times in one call. This method only sets it to True and never clears it, so
                    ' a True left by an earlier call stays True here even when no new block is
                    ' found.
                    flagBingo = True
                End If

            End If
        Next
    End Sub
#End Region

End Class
