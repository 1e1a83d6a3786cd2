' Sets up the main form on load and tears it down on exit. On load it calls DapiStart, and only
' when DapiIsVZThere returns True does it restore the saved window position, always-on-top
' setting, connection speed and color theme, then fill ten cards with random numbers. Otherwise it
' shows a warning, sets WorldNotFound and closes the form. FormClosing reads that flag to skip
' saving and the exit prompt. Card 1's filler draws unique numbers for each column from a fixed
' range and writes them into RichTextBox controls it finds by name.
Imports System.Windows.Forms.FormWindowState
Imports System.Runtime.InteropServices
Imports System.Threading
Imports System.Security.Permissions
Imports System.Runtime.CompilerServices

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' DapiStart runs before the DapiIsVZThere check, so it is called whether or not the form
        ' goes on to load.
        DapiStart("ProgramName")

        If DapiIsVZThere() = True Then
            'Checks if VZ is running

            ComboBoxBingoGame.Text = "(Select Game)"
            ComboBoxJackpotGame.Text = "(None)"
            ' Resets the shared chat length counter to zero at startup.
            rtbChatLength = 0


            'Set size and color theme of the bingo card
            SmallSize()


            ' Uses the position saved by FormClosing; a saved point that is off screen is applied
            ' as is.
            Me.Location = New Point(My.Settings.WindowPosition.X, My.Settings.WindowPosition.Y)
            ' Only the exact strings "Yes" and "No" are handled; any other stored value leaves
            ' TopMost and the menu check at their designer defaults.
            If My.Settings.AlwaysOnTop = "Yes" Then
                Me.TopMost = True
                AlwaysOnTopToolStripMenuItem.Checked = True
            ElseIf My.Settings.AlwaysOnTop = "No" Then
                Me.TopMost = False
                AlwaysOnTopToolStripMenuItem.Checked = False
            End If


            ' One setting feeds three places: the NumericUpDown on Form3, the ConnectionSpeed
            ' field and the timer interval, so they all start out equal.
            Form3.NumericUpDownConnectionSpeed.Value = CDec(My.Settings.ConnectionSpeed)
            ConnectionSpeed = My.Settings.ConnectionSpeed
            ' Timer.Interval must be greater than zero, so a stored speed of 0 or less fails here.
            Timer1.Interval = ConnectionSpeed


            ' Each theme block checks its own menu item, clears the other four and applies its
            ' theme. If the stored name matches none of the five, no theme method runs and the
            ' menu checks stay as designed.
            If My.Settings.ColorTheme = "Black" Then
                BlackToolStripMenuItem.Checked = True
                PurpleToolStripMenuItem.Checked = False
                BlueToolStripMenuItem.Checked = False
                GreenToolStripMenuItem.Checked = False
                OrangeToolStripMenuItem.Checked = False
                ColorThemeBlack()
            End If
            If My.Settings.ColorTheme = "Purple" Then
                PurpleToolStripMenuItem.Checked = True
                BlueToolStripMenuItem.Checked = False
                BlackToolStripMenuItem.Checked = False
                GreenToolStripMenuItem.Checked = False
                OrangeToolStripMenuItem.Checked = False
                ColorThemePurple()
            End If
            If My.Settings.ColorTheme = "Blue" Then
                BlueToolStripMenuItem.Checked = True
                PurpleToolStripMenuItem.Checked = False
                BlackToolStripMenuItem.Checked = False
                GreenToolStripMenuItem.Checked = False
                OrangeToolStripMenuItem.Checked = False
                ColorThemeBlue()
            End If
            If My.Settings.ColorTheme = "Green" Then
                GreenToolStripMenuItem.Checked = True
                BlackToolStripMenuItem.Checked = False
                PurpleToolStripMenuItem.Checked = False
                BlueToolStripMenuItem.Checked = False
                OrangeToolStripMenuItem.Checked = False
                ColorThemeGreen()
            End If
            If My.Settings.ColorTheme = "Orange" Then
                OrangeToolStripMenuItem.Checked = True
                GreenToolStripMenuItem.Checked = False
                BlackToolStripMenuItem.Checked = False
                PurpleToolStripMenuItem.Checked = False
                BlueToolStripMenuItem.Checked = False
                ColorThemeOrange()
            End If


            ' Each card has its own filler method; card 1's is shown below, and the others are
            ' assumed to follow the same pattern.
            PopulateRandomNumberOnCard1()
            PopulateRandomNumberOnCard2()
            PopulateRandomNumberOnCard3()
            PopulateRandomNumberOnCard4()
            PopulateRandomNumberOnCard5()
            PopulateRandomNumberOnCard6()
            PopulateRandomNumberOnCard7()
            PopulateRandomNumberOnCard8()
            PopulateRandomNumberOnCard9()
            PopulateRandomNumberOnCard10()
        Else
            Dim message, caption As String
            Dim result As DialogResult
            message = "World Client is not running!"
            caption = "World Client not found!"
            result = MessageBox.Show(message, caption, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            ' Set before Close so that FormClosing skips saving and the confirmation prompt on
            ' this path.
            WorldNotFound = True
            Me.Close()
        End If
    End Sub

    Private Sub Form1_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        'What to do when you close Bingo Card

        If WorldNotFound = True Then
        Else
            ' The position is saved before the prompt, so it is kept even if the user answers No
            ' and the form stays open.
            My.Settings.WindowPosition = New Point(Me.Location.X, Me.Location.Y)
            My.Settings.Save()

            Dim message, caption As String
            Dim result As DialogResult
            message = "Are you sure you want to exit Bingo Card?"
            caption = "Exit Bingo Card?"
            result = MessageBox.Show(message, caption, MessageBoxButtons.YesNo, MessageBoxIcon.Question)

            If result = DialogResult.No Then
                ' Setting Cancel stops the close, so the form and DapiStop are left untouched.
                e.Cancel = True
            Else
                DapiStop()
                ' The tray icon is hidden and its icon cleared before it is disposed.
                NotifyIcon1.Visible = False
                NotifyIcon1.Icon = Nothing
                NotifyIcon1.Dispose()
                Me.Dispose()
            End If
        End If
    End Sub

#Region "Randomize the cards"
    ''' <summary>
    ''' Fills card 1's RichTextBoxes with numbers that are unique within each column and stores each
    ''' drawn number as a string in that column's list.
    ''' </summary>
    Private Sub PopulateRandomNumberOnCard1()
        ' A refill starts from empty lists, so every draw below can still find an unused number.
        strCard1B.Clear()
        strCard1I.Clear()
        strCard1N.Clear()
        strCard1G.Clear()
        strCard1O.Clear()
        ' Only the form's direct child controls are visited, so a box placed inside a panel or
        ' group box would not be filled.
        For Each objControl As Control In Me.Controls
            If TypeOf objControl Is RichTextBox Then
                If objControl.Name.Contains("rtbCard1B") Then
                    While True
                        ' Random.Next has an exclusive upper bound, so (1, 16) yields 1 to 15. The
                        ' loop retries until it draws an unused value, and it ends only while
                        ' fewer than 15 boxes match the column name.
                        Dim randomFirstNumber As Integer = random.Next(1, 16)
                        If (Not strCard1B.Contains(CStr(randomFirstNumber))) Then
                            strCard1B.Add(CStr(randomFirstNumber))
                            ' B values are zero-padded to two digits, so 7 becomes "07", while the
                            ' list stores "7". The other columns are always two digits already.
                            If randomFirstNumber < 10 Then
                                objControl.Text = "0" & CStr(randomFirstNumber)
                            Else
                                objControl.Text = CStr(randomFirstNumber)
                            End If
                            Exit While
                        End If
                    End While
                End If

                If objControl.Name.Contains("rtbCard1I") Then
                    While True
                        ' Gives 16 to 30.
                        Dim randomSecondNumber As Integer = random.Next(16, 31)
                        If (Not strCard1I.Contains(CStr(randomSecondNumber))) Then
                            strCard1I.Add(CStr(randomSecondNumber))
                            objControl.Text = CStr(randomSecondNumber)
                            Exit While
                        End If
                    End While
                End If

                If objControl.Name.Contains("rtbCard1N") Then
                    ' The box whose name contains rtbCard1N3 is skipped and keeps whatever text it
                    ' had, leaving at most four N boxes to draw.
                    If (Not objControl.Name.Contains("rtbCard1N3")) Then
                        While True
                            ' Gives 31 to 45.
                            Dim randomThirdNumber As Integer = random.Next(31, 46)
                            If (Not strCard1N.Contains(CStr(randomThirdNumber))) Then
                                strCard1N.Add(CStr(randomThirdNumber))
                                objControl.Text = CStr(randomThirdNumber)
                                Exit While
                            End If
                        End While
                    End If
                End If

                If objControl.Name.Contains("rtbCard1G") Then
                    While True
                        ' Gives 46 to 60.
                        Dim randomFourthNumber As Integer = random.Next(46, 61)
                        If (Not strCard1G.Contains(CStr(randomFourthNumber))) Then
                            strCard1G.Add(CStr(randomFourthNumber))
                            objControl.Text = CStr(randomFourthNumber)
                            Exit While
                        End If
                    End While
                End If

                If objControl.Name.Contains("rtbCard1O") Then
                    While True
                        ' Gives 61 to 75, the top of the 1 to 75 range spread across the five
                        ' columns.
                        Dim randomFifthNumber As Integer = random.Next(61, 76)
                        If (Not strCard1O.Contains(CStr(randomFifthNumber))) Then
                            strCard1O.Add(CStr(randomFifthNumber))
                            objControl.Text = CStr(randomFifthNumber)
                            Exit While
                        End If
                    End While
                End If
            End If
        Next
    End Sub
#End Region

End Class
