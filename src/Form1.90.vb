' Scans the five-column cards on the form for 3x3 jackpot blocks by reading the colours of named
' RichTextBox squares. Only Red and DodgerBlue count toward a block. The routine learns everything
' from the controls themselves: a label for each card tells whether that card is in play, and each
' square's BackColor holds its state, so other form code must paint the squares before this runs.
' Its only outputs are side effects: repainted squares and the shared flagJackpot field, which it
' can raise but never lowers.
Partial Public Class Form1
	Inherits System.Windows.Forms.Form

	''' <summary>
	''' Looks for a jackpot on each registered card: a 3x3 block whose nine squares are all Red or
	''' DodgerBlue, with at least one not yet DodgerBlue. There are nine candidate blocks, one for
	''' each pair of three adjacent columns (B-I-N, I-N-G, N-G-O) and three consecutive rows
	''' starting at row 1, 2 or 3. A card wins when one or more blocks qualify. The winning
	''' blocks are repainted DodgerBlue and flagJackpot is set. Cards are checked independently, so
	''' several cards can win in one call.
	''' </summary>
	Private Sub SetOf9Jackpot()
		' Card numbers run from 1 to 10, so lblRegisterCard1 through lblRegisterCard10 must all
		' exist. Controls.Find with True also searches nested containers. Indexing its result with
		' (0) needs at least one match; with no match an IndexOutOfRangeException is raised.
		For i As Integer = 1 To 10
			' This is an exact string match, case-sensitive under Option Compare Binary, the
			' default. Any other label text, including an empty one, leaves the card out of this
			' pass entirely, and none of its squares are looked up.
			If Controls.Find("lblRegisterCard" & i, True)(0).Text = "Card Registered" Then

				' A new list for each card holds every square of every block that qualifies on
				' that card. Because the list is recreated here, one card's winning squares never
				' count toward another card's total in the check at the end.
				Dim jButtons As New ArrayList
				' combo1, combo2 and combo3 are the three consecutive row numbers of the current block,
				' appended after the column letter. For example, card 4 with combo1 = 1 gives
				' "rtbCard4B1". They start at rows 1 to 3 and move down together until combo3 reaches
				' 5, so rows 1 to 5 must exist for each of B, I, N, G and O on every registered
				' card.
				Dim combo1 As Integer = 1
				' combo2 and combo3 stay one and two above combo1 through both shifts below,
				' because all three are incremented together.
				Dim combo2 As Integer = 2
				Dim combo3 As Integer = 3

				' B I N on row 1
				If Controls.Find("rtbCard" & i & "B" & combo1, True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" & i & "B" & combo2, True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" & i & "B" & combo3, True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" & i & "I" & combo1, True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" & i & "I" & combo2, True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" & i & "I" & combo3, True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" & i & "N" & combo1, True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" & i & "N" & combo2, True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" & i & "N" & combo3, True)(0).BackColor = Color.DodgerBlue Then
					' Nothing
				ElseIf (Controls.Find("rtbCard" & i & "B" & combo1, True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & i & "B" & combo1, True)(0).BackColor = Color.DodgerBlue) And (Controls.Find("rtbCard" & i & "B" & combo2, True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & i & "B" & combo2, True)(0).BackColor = Color.DodgerBlue) And (Controls.Find("rtbCard" & i & "B" & combo3, True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & i & "B" & combo3, True)(0).BackColor = Color.DodgerBlue) And (Controls.Find("rtbCard" & i & "I" & combo1, True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & i & "I" & combo1, True)(0).BackColor = Color.DodgerBlue) And (Controls.Find("rtbCard" & i & "I" & combo2, True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & i & "I" & combo2, True)(0).BackColor = Color.DodgerBlue) And (Controls.Find("rtbCard" & i & "I" & combo3, True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & i & "I" & combo3, True)(0).BackColor = Color.DodgerBlue) And (Controls.Find("rtbCard" & i & "N" & combo1, True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & i & "N" & combo1, True)(0).BackColor = Color.DodgerBlue) And (Controls.Find("rtbCard" & i & "N" & combo2, True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & i & "N" & combo2, True)(0).BackColor = Color.DodgerBlue) And (Controls.Find("rtbCard" & i & "N" & combo3, True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & i & "N" & combo3, True)(0).BackColor = Color.DodgerBlue) Then
					' This branch is reached when every square of B-I-N on rows 1 to 3 is Red or
					' DodgerBlue but the test above found they are not all DodgerBlue, so at least
					' one is Red. VB's And and Or do not short-circuit, so both tests call
					' Controls.Find for all nine squares whatever their colours, and every square
					' name must resolve. For example, eight DodgerBlue squares and a Red B2 land
					' here. A white B2 fails both tests and adds nothing.
					jButtons.Add(Controls.Find("rtbCard" & i & "B" & combo1, True)(0))
					' The tests use Color equality, which in .NET compares whether a colour is a
					' named one as well as its ARGB value. A square painted with Color.FromArgb
					' using Red's components is therefore not treated as Red, so squares must be
					' painted with the named colours themselves.
					jButtons.Add(Controls.Find("rtbCard" & i & "B" & combo2, True)(0))
					jButtons.Add(Controls.Find("rtbCard" & i & "B" & combo3, True)(0))
					jButtons.Add(Controls.Find("rtbCard" & i & "I" & combo1, True)(0))
					jButtons.Add(Controls.Find("rtbCard" & i & "I" & combo2, True)(0))
					jButtons.Add(Controls.Find("rtbCard" & i & "I" & combo3, True)(0))
					' Squares are added column by column (B, then I, then N), each from the top
					' row down. The order has no effect, because the loop at the end treats every
					' entry the same way.
					jButtons.Add(Controls.Find("rtbCard" & i & "N" & combo1, True)(0))
					jButtons.Add(Controls.Find("rtbCard" & i & "N" & combo2, True)(0))
					jButtons.Add(Controls.Find("rtbCard" & i & "N" & combo3, True)(0))
				End If

				' I N G on row 1
				If Controls.Find("rtbCard" & i & "I" & combo1, True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" & i & "I" & combo2, True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" & i & "I" & combo3, True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" & i & "N" & combo1, True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" & i & "N" & combo2, True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" & i & "N" & combo3, True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" & i & "G" & combo1, True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" & i & "G" & combo2, True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" & i & "G" & combo3, True)(0).BackColor = Color.DodgerBlue Then
					' Nothing
				ElseIf (Controls.Find("rtbCard" & i & "I" & combo1, True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & i & "I" & combo1, True)(0).BackColor = Color.DodgerBlue) And (Controls.Find("rtbCard" & i & "I" & combo2, True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & i & "I" & combo2, True)(0).BackColor = Color.DodgerBlue) And (Controls.Find("rtbCard" & i & "I" & combo3, True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & i & "I" & combo3, True)(0).BackColor = Color.DodgerBlue) And (Controls.Find("rtbCard" & i & "N" & combo1, True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & i & "N" & combo1, True)(0).BackColor = Color.DodgerBlue) And (Controls.Find("rtbCard" & i & "N" & combo2, True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & i & "N" & combo2, True)(0).BackColor = Color.DodgerBlue) And (Controls.Find("rtbCard" & i & "N" & combo3, True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & i & "N" & combo3, True)(0).BackColor = Color.DodgerBlue) And (Controls.Find("rtbCard" & i & "G" & combo1, True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & i & "G" & combo1, True)(0).BackColor = Color.DodgerBlue) And (Controls.Find("rtbCard" & i & "G" & combo2, True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & i & "G" & combo2, True)(0).BackColor = Color.DodgerBlue) And (Controls.Find("rtbCard" & i & "G" & combo3, True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & i & "G" & combo3, True)(0).BackColor = Color.DodgerBlue) Then
					jButtons.Add(Controls.Find("rtbCard" & i & "I" & combo1, True)(0))
					jButtons.Add(Controls.Find("rtbCard" & i & "I" & combo2, True)(0))
					jButtons.Add(Controls.Find("rtbCard" & i & "I" & combo3, True)(0))
					jButtons.Add(Controls.Find("rtbCard" & i & "N" & combo1, True)(0))
					jButtons.Add(Controls.Find("rtbCard" & i & "N" & combo2, True)(0))
					jButtons.Add(Controls.Find("rtbCard" & i & "N" & combo3, True)(0))
					' Here the G column of rows combo1 to combo3 joins the block. With combo1 = 1
					' on card 2, these three lines fetch rtbCard2G1, rtbCard2G2 and rtbCard2G3.
					jButtons.Add(Controls.Find("rtbCard" & i & "G" & combo1, True)(0))
					jButtons.Add(Controls.Find("rtbCard" & i & "G" & combo2, True)(0))
					jButtons.Add(Controls.Find("rtbCard" & i & "G" & combo3, True)(0))
				End If

				' N G O on row 1
				If Controls.Find("rtbCard" & i & "N" & combo1, True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" & i & "N" & combo2, True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" & i & "N" & combo3, True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" & i & "G" & combo1, True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" & i & "G" & combo2, True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" & i & "G" & combo3, True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" & i & "O" & combo1, True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" & i & "O" & combo2, True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" & i & "O" & combo3, True)(0).BackColor = Color.DodgerBlue Then
					' Nothing
				ElseIf (Controls.Find("rtbCard" & i & "N" & combo1, True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & i & "N" & combo1, True)(0).BackColor = Color.DodgerBlue) And (Controls.Find("rtbCard" & i & "N" & combo2, True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & i & "N" & combo2, True)(0).BackColor = Color.DodgerBlue) And (Controls.Find("rtbCard" & i & "N" & combo3, True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & i & "N" & combo3, True)(0).BackColor = Color.DodgerBlue) And (Controls.Find("rtbCard" & i & "G" & combo1, True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & i & "G" & combo1, True)(0).BackColor = Color.DodgerBlue) And (Controls.Find("rtbCard" & i & "G" & combo2, True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & i & "G" & combo2, True)(0).BackColor = Color.DodgerBlue) And (Controls.Find("rtbCard" & i & "G" & combo3, True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & i & "G" & combo3, True)(0).BackColor = Color.DodgerBlue) And (Controls.Find("rtbCard" & i & "O" & combo1, True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & i & "O" & combo1, True)(0).BackColor = Color.DodgerBlue) And (Controls.Find("rtbCard" & i & "O" & combo2, True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & i & "O" & combo2, True)(0).BackColor = Color.DodgerBlue) And (Controls.Find("rtbCard" & i & "O" & combo3, True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & i & "O" & combo3, True)(0).BackColor = Color.DodgerBlue) Then
					' N-G-O is the rightmost block, and together with B-I-N and I-N-G it covers
					' every run of three adjacent columns. B-I-N and N-G-O share only the N
					' column, so if both qualify at once they add 18 entries covering 15 distinct
					' squares.
					jButtons.Add(Controls.Find("rtbCard" & i & "N" & combo1, True)(0))
					jButtons.Add(Controls.Find("rtbCard" & i & "N" & combo2, True)(0))
					jButtons.Add(Controls.Find("rtbCard" & i & "N" & combo3, True)(0))
					jButtons.Add(Controls.Find("rtbCard" & i & "G" & combo1, True)(0))
					jButtons.Add(Controls.Find("rtbCard" & i & "G" & combo2, True)(0))
					jButtons.Add(Controls.Find("rtbCard" & i & "G" & combo3, True)(0))
					' Rows 1 to 3 of column O are added last. After this block the first band of
					' rows is done and the window shifts down.
					jButtons.Add(Controls.Find("rtbCard" & i & "O" & combo1, True)(0))
					jButtons.Add(Controls.Find("rtbCard" & i & "O" & combo2, True)(0))
					jButtons.Add(Controls.Find("rtbCard" & i & "O" & combo3, True)(0))
				End If


				' Shifts the window down one row, from rows 1 to 3 to rows 2 to 4, and the same
				' three column tests repeat with the new numbers. For card 4, the first square
				' checked next is rtbCard4B2 instead of rtbCard4B1.
				combo1 += 1
				combo2 += 1
				combo3 += 1

				' B I N on row 2
				If Controls.Find("rtbCard" & i & "B" & combo1, True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" & i & "B" & combo2, True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" & i & "B" & combo3, True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" & i & "I" & combo1, True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" & i & "I" & combo2, True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" & i & "I" & combo3, True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" & i & "N" & combo1, True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" & i & "N" & combo2, True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" & i & "N" & combo3, True)(0).BackColor = Color.DodgerBlue Then
					' Nothing
				ElseIf (Controls.Find("rtbCard" & i & "B" & combo1, True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & i & "B" & combo1, True)(0).BackColor = Color.DodgerBlue) And (Controls.Find("rtbCard" & i & "B" & combo2, True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & i & "B" & combo2, True)(0).BackColor = Color.DodgerBlue) And (Controls.Find("rtbCard" & i & "B" & combo3, True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & i & "B" & combo3, True)(0).BackColor = Color.DodgerBlue) And (Controls.Find("rtbCard" & i & "I" & combo1, True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & i & "I" & combo1, True)(0).BackColor = Color.DodgerBlue) And (Controls.Find("rtbCard" & i & "I" & combo2, True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & i & "I" & combo2, True)(0).BackColor = Color.DodgerBlue) And (Controls.Find("rtbCard" & i & "I" & combo3, True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & i & "I" & combo3, True)(0).BackColor = Color.DodgerBlue) And (Controls.Find("rtbCard" & i & "N" & combo1, True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & i & "N" & combo1, True)(0).BackColor = Color.DodgerBlue) And (Controls.Find("rtbCard" & i & "N" & combo2, True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & i & "N" & combo2, True)(0).BackColor = Color.DodgerBlue) And (Controls.Find("rtbCard" & i & "N" & combo3, True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & i & "N" & combo3, True)(0).BackColor = Color.DodgerBlue) Then
					' B-I-N on rows 2 to 4 overlaps the rows 1 to 3 block on rows 2 and 3. Suppose
					' an earlier call turned the upper block all DodgerBlue, so its first test now
					' skips it. This lower block can still qualify once row 4 gets Red squares,
					' because DodgerBlue squares count toward a qualifying block.
					jButtons.Add(Controls.Find("rtbCard" & i & "B" & combo1, True)(0))
					jButtons.Add(Controls.Find("rtbCard" & i & "B" & combo2, True)(0))
					jButtons.Add(Controls.Find("rtbCard" & i & "B" & combo3, True)(0))
					jButtons.Add(Controls.Find("rtbCard" & i & "I" & combo1, True)(0))
					jButtons.Add(Controls.Find("rtbCard" & i & "I" & combo2, True)(0))
					jButtons.Add(Controls.Find("rtbCard" & i & "I" & combo3, True)(0))
					jButtons.Add(Controls.Find("rtbCard" & i & "N" & combo1, True)(0))
					jButtons.Add(Controls.Find("rtbCard" & i & "N" & combo2, True)(0))
					jButtons.Add(Controls.Find("rtbCard" & i & "N" & combo3, True)(0))
				End If

				' I N G on row 2
				If Controls.Find("rtbCard" & i & "I" & combo1, True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" & i & "I" & combo2, True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" & i & "I" & combo3, True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" & i & "N" & combo1, True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" & i & "N" & combo2, True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" & i & "N" & combo3, True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" & i & "G" & combo1, True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" & i & "G" & combo2, True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" & i & "G" & combo3, True)(0).BackColor = Color.DodgerBlue Then
					' Nothing
				ElseIf (Controls.Find("rtbCard" & i & "I" & combo1, True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & i & "I" & combo1, True)(0).BackColor = Color.DodgerBlue) And (Controls.Find("rtbCard" & i & "I" & combo2, True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & i & "I" & combo2, True)(0).BackColor = Color.DodgerBlue) And (Controls.Find("rtbCard" & i & "I" & combo3, True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & i & "I" & combo3, True)(0).BackColor = Color.DodgerBlue) And (Controls.Find("rtbCard" & i & "N" & combo1, True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & i & "N" & combo1, True)(0).BackColor = Color.DodgerBlue) And (Controls.Find("rtbCard" & i & "N" & combo2, True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & i & "N" & combo2, True)(0).BackColor = Color.DodgerBlue) And (Controls.Find("rtbCard" & i & "N" & combo3, True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & i & "N" & combo3, True)(0).BackColor = Color.DodgerBlue) And (Controls.Find("rtbCard" & i & "G" & combo1, True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & i & "G" & combo1, True)(0).BackColor = Color.DodgerBlue) And (Controls.Find("rtbCard" & i & "G" & combo2, True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & i & "G" & combo2, True)(0).BackColor = Color.DodgerBlue) And (Controls.Find("rtbCard" & i & "G" & combo3, True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & i & "G" & combo3, True)(0).BackColor = Color.DodgerBlue) Then
					' The list is not cleared between row bands. Entries from rows 1 to 3 stay in
					' it, and every qualifying block on the card adds to the same count.
					jButtons.Add(Controls.Find("rtbCard" & i & "I" & combo1, True)(0))
					jButtons.Add(Controls.Find("rtbCard" & i & "I" & combo2, True)(0))
					jButtons.Add(Controls.Find("rtbCard" & i & "I" & combo3, True)(0))
					jButtons.Add(Controls.Find("rtbCard" & i & "N" & combo1, True)(0))
					jButtons.Add(Controls.Find("rtbCard" & i & "N" & combo2, True)(0))
					jButtons.Add(Controls.Find("rtbCard" & i & "N" & combo3, True)(0))
					jButtons.Add(Controls.Find("rtbCard" & i & "G" & combo1, True)(0))
					jButtons.Add(Controls.Find("rtbCard" & i & "G" & combo2, True)(0))
					jButtons.Add(Controls.Find("rtbCard" & i & "G" & combo3, True)(0))
				End If

				' N G O on row 2
				If Controls.Find("rtbCard" & i & "N" & combo1, True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" & i & "N" & combo2, True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" & i & "N" & combo3, True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" & i & "G" & combo1, True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" & i & "G" & combo2, True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" & i & "G" & combo3, True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" & i & "O" & combo1, True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" & i & "O" & combo2, True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" & i & "O" & combo3, True)(0).BackColor = Color.DodgerBlue Then
					' Nothing
				ElseIf (Controls.Find("rtbCard" & i & "N" & combo1, True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & i & "N" & combo1, True)(0).BackColor = Color.DodgerBlue) And (Controls.Find("rtbCard" & i & "N" & combo2, True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & i & "N" & combo2, True)(0).BackColor = Color.DodgerBlue) And (Controls.Find("rtbCard" & i & "N" & combo3, True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & i & "N" & combo3, True)(0).BackColor = Color.DodgerBlue) And (Controls.Find("rtbCard" & i & "G" & combo1, True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & i & "G" & combo1, True)(0).BackColor = Color.DodgerBlue) And (Controls.Find("rtbCard" & i & "G" & combo2, True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & i & "G" & combo2, True)(0).BackColor = Color.DodgerBlue) And (Controls.Find("rtbCard" & i & "G" & combo3, True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & i & "G" & combo3, True)(0).BackColor = Color.DodgerBlue) And (Controls.Find("rtbCard" & i & "O" & combo1, True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & i & "O" & combo1, True)(0).BackColor = Color.DodgerBlue) And (Controls.Find("rtbCard" & i & "O" & combo2, True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & i & "O" & combo2, True)(0).BackColor = Color.DodgerBlue) And (Controls.Find("rtbCard" & i & "O" & combo3, True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & i & "O" & combo3, True)(0).BackColor = Color.DodgerBlue) Then
					' The all-DodgerBlue test before each branch is what stops a block from
					' winning twice. A block repainted by an earlier call lands in the empty
					' branch and adds nothing. Without that test it would pass the
					' Red-or-DodgerBlue test on every later call and set flagJackpot again.
					jButtons.Add(Controls.Find("rtbCard" & i & "N" & combo1, True)(0))
					jButtons.Add(Controls.Find("rtbCard" & i & "N" & combo2, True)(0))
					jButtons.Add(Controls.Find("rtbCard" & i & "N" & combo3, True)(0))
					jButtons.Add(Controls.Find("rtbCard" & i & "G" & combo1, True)(0))
					jButtons.Add(Controls.Find("rtbCard" & i & "G" & combo2, True)(0))
					jButtons.Add(Controls.Find("rtbCard" & i & "G" & combo3, True)(0))
					jButtons.Add(Controls.Find("rtbCard" & i & "O" & combo1, True)(0))
					jButtons.Add(Controls.Find("rtbCard" & i & "O" & combo2, True)(0))
					jButtons.Add(Controls.Find("rtbCard" & i & "O" & combo3, True)(0))
				End If

				' This is the second and last shift, to rows 3 to 5. No further shift follows, so
				' row 5 is the lowest row read, and rows 1 to 5 are all the code requires. Rows
				' below 5 are never checked.
				combo1 += 1
				combo2 += 1
				combo3 += 1

				' B I N on row 3
				If Controls.Find("rtbCard" & i & "B" & combo1, True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" & i & "B" & combo2, True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" & i & "B" & combo3, True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" & i & "I" & combo1, True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" & i & "I" & combo2, True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" & i & "I" & combo3, True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" & i & "N" & combo1, True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" & i & "N" & combo2, True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" & i & "N" & combo3, True)(0).BackColor = Color.DodgerBlue Then
					' Nothing
				ElseIf (Controls.Find("rtbCard" & i & "B" & combo1, True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & i & "B" & combo1, True)(0).BackColor = Color.DodgerBlue) And (Controls.Find("rtbCard" & i & "B" & combo2, True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & i & "B" & combo2, True)(0).BackColor = Color.DodgerBlue) And (Controls.Find("rtbCard" & i & "B" & combo3, True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & i & "B" & combo3, True)(0).BackColor = Color.DodgerBlue) And (Controls.Find("rtbCard" & i & "I" & combo1, True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & i & "I" & combo1, True)(0).BackColor = Color.DodgerBlue) And (Controls.Find("rtbCard" & i & "I" & combo2, True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & i & "I" & combo2, True)(0).BackColor = Color.DodgerBlue) And (Controls.Find("rtbCard" & i & "I" & combo3, True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & i & "I" & combo3, True)(0).BackColor = Color.DodgerBlue) And (Controls.Find("rtbCard" & i & "N" & combo1, True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & i & "N" & combo1, True)(0).BackColor = Color.DodgerBlue) And (Controls.Find("rtbCard" & i & "N" & combo2, True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & i & "N" & combo2, True)(0).BackColor = Color.DodgerBlue) And (Controls.Find("rtbCard" & i & "N" & combo3, True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & i & "N" & combo3, True)(0).BackColor = Color.DodgerBlue) Then
					' B-I-N on rows 3 to 5 is the lower-left block. Like every block here, it
					' contains row 3 of column N, because each column group includes N and each
					' row band includes row 3.
					jButtons.Add(Controls.Find("rtbCard" & i & "B" & combo1, True)(0))
					jButtons.Add(Controls.Find("rtbCard" & i & "B" & combo2, True)(0))
					jButtons.Add(Controls.Find("rtbCard" & i & "B" & combo3, True)(0))
					jButtons.Add(Controls.Find("rtbCard" & i & "I" & combo1, True)(0))
					jButtons.Add(Controls.Find("rtbCard" & i & "I" & combo2, True)(0))
					jButtons.Add(Controls.Find("rtbCard" & i & "I" & combo3, True)(0))
					jButtons.Add(Controls.Find("rtbCard" & i & "N" & combo1, True)(0))
					jButtons.Add(Controls.Find("rtbCard" & i & "N" & combo2, True)(0))
					jButtons.Add(Controls.Find("rtbCard" & i & "N" & combo3, True)(0))
				End If

				' I N G on row 3
				If Controls.Find("rtbCard" & i & "I" & combo1, True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" & i & "I" & combo2, True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" & i & "I" & combo3, True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" & i & "N" & combo1, True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" & i & "N" & combo2, True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" & i & "N" & combo3, True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" & i & "G" & combo1, True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" & i & "G" & combo2, True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" & i & "G" & combo3, True)(0).BackColor = Color.DodgerBlue Then
					' Nothing
				ElseIf (Controls.Find("rtbCard" & i & "I" & combo1, True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & i & "I" & combo1, True)(0).BackColor = Color.DodgerBlue) And (Controls.Find("rtbCard" & i & "I" & combo2, True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & i & "I" & combo2, True)(0).BackColor = Color.DodgerBlue) And (Controls.Find("rtbCard" & i & "I" & combo3, True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & i & "I" & combo3, True)(0).BackColor = Color.DodgerBlue) And (Controls.Find("rtbCard" & i & "N" & combo1, True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & i & "N" & combo1, True)(0).BackColor = Color.DodgerBlue) And (Controls.Find("rtbCard" & i & "N" & combo2, True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & i & "N" & combo2, True)(0).BackColor = Color.DodgerBlue) And (Controls.Find("rtbCard" & i & "N" & combo3, True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & i & "N" & combo3, True)(0).BackColor = Color.DodgerBlue) And (Controls.Find("rtbCard" & i & "G" & combo1, True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & i & "G" & combo1, True)(0).BackColor = Color.DodgerBlue) And (Controls.Find("rtbCard" & i & "G" & combo2, True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & i & "G" & combo2, True)(0).BackColor = Color.DodgerBlue) And (Controls.Find("rtbCard" & i & "G" & combo3, True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & i & "G" & combo3, True)(0).BackColor = Color.DodgerBlue) Then
					' I-N-G on rows 3 to 5 is the lower-middle block. For card 10 these names run
					' from rtbCard10I3 to rtbCard10G5, with the card number directly followed by
					' the column letter in each name.
					jButtons.Add(Controls.Find("rtbCard" & i & "I" & combo1, True)(0))
					jButtons.Add(Controls.Find("rtbCard" & i & "I" & combo2, True)(0))
					jButtons.Add(Controls.Find("rtbCard" & i & "I" & combo3, True)(0))
					jButtons.Add(Controls.Find("rtbCard" & i & "N" & combo1, True)(0))
					jButtons.Add(Controls.Find("rtbCard" & i & "N" & combo2, True)(0))
					' Each Add runs its own Controls.Find, a fresh recursive search of the form.
					' This branch therefore searches nine more times for names the two tests above
					' have already searched.
					jButtons.Add(Controls.Find("rtbCard" & i & "N" & combo3, True)(0))
					jButtons.Add(Controls.Find("rtbCard" & i & "G" & combo1, True)(0))
					jButtons.Add(Controls.Find("rtbCard" & i & "G" & combo2, True)(0))
					jButtons.Add(Controls.Find("rtbCard" & i & "G" & combo3, True)(0))
				End If

				' N G O on row 3
				If Controls.Find("rtbCard" & i & "N" & combo1, True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" & i & "N" & combo2, True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" & i & "N" & combo3, True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" & i & "G" & combo1, True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" & i & "G" & combo2, True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" & i & "G" & combo3, True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" & i & "O" & combo1, True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" & i & "O" & combo2, True)(0).BackColor = Color.DodgerBlue And Controls.Find("rtbCard" & i & "O" & combo3, True)(0).BackColor = Color.DodgerBlue Then
					' Nothing
				ElseIf (Controls.Find("rtbCard" & i & "N" & combo1, True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & i & "N" & combo1, True)(0).BackColor = Color.DodgerBlue) And (Controls.Find("rtbCard" & i & "N" & combo2, True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & i & "N" & combo2, True)(0).BackColor = Color.DodgerBlue) And (Controls.Find("rtbCard" & i & "N" & combo3, True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & i & "N" & combo3, True)(0).BackColor = Color.DodgerBlue) And (Controls.Find("rtbCard" & i & "G" & combo1, True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & i & "G" & combo1, True)(0).BackColor = Color.DodgerBlue) And (Controls.Find("rtbCard" & i & "G" & combo2, True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & i & "G" & combo2, True)(0).BackColor = Color.DodgerBlue) And (Controls.Find("rtbCard" & i & "G" & combo3, True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & i & "G" & combo3, True)(0).BackColor = Color.DodgerBlue) And (Controls.Find("rtbCard" & i & "O" & combo1, True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & i & "O" & combo1, True)(0).BackColor = Color.DodgerBlue) And (Controls.Find("rtbCard" & i & "O" & combo2, True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & i & "O" & combo2, True)(0).BackColor = Color.DodgerBlue) And (Controls.Find("rtbCard" & i & "O" & combo3, True)(0).BackColor = Color.Red Or Controls.Find("rtbCard" & i & "O" & combo3, True)(0).BackColor = Color.DodgerBlue) Then
					' N-G-O on rows 3 to 5 is the last of the nine blocks. After it, jButtons
					' holds nine entries for each block that qualified on this card, in the order
					' the blocks were tested.
					jButtons.Add(Controls.Find("rtbCard" & i & "N" & combo1, True)(0))
					jButtons.Add(Controls.Find("rtbCard" & i & "N" & combo2, True)(0))
					jButtons.Add(Controls.Find("rtbCard" & i & "N" & combo3, True)(0))
					jButtons.Add(Controls.Find("rtbCard" & i & "G" & combo1, True)(0))
					jButtons.Add(Controls.Find("rtbCard" & i & "G" & combo2, True)(0))
					jButtons.Add(Controls.Find("rtbCard" & i & "G" & combo3, True)(0))
					' These last three adds fetch column O for rows 3 to 5, ending with O5, the
					' square with the last column letter and the highest row number.
					jButtons.Add(Controls.Find("rtbCard" & i & "O" & combo1, True)(0))
					jButtons.Add(Controls.Find("rtbCard" & i & "O" & combo2, True)(0))
					jButtons.Add(Controls.Find("rtbCard" & i & "O" & combo3, True)(0))
				End If


				' Nine means one of the nine blocks qualified. Zero means none qualified.
				' Eighteen or more means several did, for example B-I-N on rows 1 to 3 and on rows
				' 2 to 4 both fully marked. In that case all of them are highlighted.
				If jButtons.Count >= 9 Then
					' Each entry is converted to RichTextBox as the loop reads it, so the named
					' squares must be RichTextBox controls. Repainting a square that is already
					' DodgerBlue, or one listed twice because blocks overlap, leaves it unchanged,
					' so duplicate entries do no harm. For example, one qualifying block gives
					' nine entries and turns those nine squares DodgerBlue.
					For Each R As RichTextBox In jButtons
						R.BackColor = Color.DodgerBlue
						' The name test picks out the row 3 square of column N, such as
						' rtbCard7N3. No other square name contains N3, because the card number
						' comes before the letter. All nine blocks include this square, so it is
						' repainted whenever any block on the card wins.
						If R.Name.Contains("N3") Then
							' Setting the text colour equal to the new background makes that
							' square's text blend into it. Every other square keeps its current
							' ForeColor.
							R.ForeColor = Color.DodgerBlue
						End If
					Next
					' flagJackpot is a single field shared by all ten cards, so one winning card
					' sets it even if later cards in the loop do not win. This method never sets
					' it back to False; it stays True after the call until other code changes it.
					flagJackpot = True
				End If

			End If
		Next
	End Sub
End Class
