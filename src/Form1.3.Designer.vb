Partial Class Form1
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart3()
        Me.ComboBoxBingoGame.Items.AddRange(New Object() {"(Select Game)", "1 Corner", "1 Diagonal Line", "1 Easy Line", "1 Hard Line", "1 Horizontal Line", "1 Spot", "1 Vertical Line", "18 Spots", "2 Corners", "2 Easy Lines", "2 Hard Lines", "2 Horizontal Lines", "2 Vertical Lines", "3 Corners", "3 Easy Lines", "3 Hard Lines", "3 Horizontal Lines", "3 Vertical Lines", "4 Corners", "4 Easy Lines", "4 Hard Lines", "4 Horizontal Lines", "4 Plus 1", "4 Vertical Lines", "5 Spots", "Bakers Dozen", "BlackOut", "Bow Tie", "C Game", "Chess Board", "Cross Game", "Cupids Arrow", "Double Dozen", "Framed X", "GIN", "H Game", "Hourglass", "Inner Square", "Mini C", "Mini H", "Mini L", "Mini Plus", "Mini T", "Mini X", "Mini Y", "One Of Each", "Outside Square", "Picnic Table", "Quads", "Set-of-16", "Set-of-4", "Set-of-9", "Starburst", "Tic-Tac-Toe", "Triplets", "Twins", "Twisted 7", "Twisted PostageStamp", "Twisted T", "Two Of Each", "W Game", "X Game", "Z Game"})
        Me.ComboBoxBingoGame.Location = New System.Drawing.Point(213, 45)
        Me.ComboBoxBingoGame.MaxDropDownItems = 65
        Me.ComboBoxBingoGame.Name = "ComboBoxBingoGame"
        Me.ComboBoxBingoGame.Size = New System.Drawing.Size(121, 23)
        Me.ComboBoxBingoGame.Sorted = True
        Me.ComboBoxBingoGame.TabIndex = 87
        '
        'lblBingoGame
        '
        Me.lblBingoGame.AutoSize = True
        Me.lblBingoGame.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBingoGame.ForeColor = System.Drawing.Color.Red
        Me.lblBingoGame.Location = New System.Drawing.Point(210, 28)
        Me.lblBingoGame.Name = "lblBingoGame"
        Me.lblBingoGame.Size = New System.Drawing.Size(73, 14)
        Me.lblBingoGame.TabIndex = 124
        Me.lblBingoGame.Text = "Bingo Game"
        '
        'lblJackpotGame
        '
        Me.lblJackpotGame.AutoSize = True
        Me.lblJackpotGame.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblJackpotGame.ForeColor = System.Drawing.Color.Red
        Me.lblJackpotGame.Location = New System.Drawing.Point(210, 70)
        Me.lblJackpotGame.Name = "lblJackpotGame"
        Me.lblJackpotGame.Size = New System.Drawing.Size(85, 14)
        Me.lblJackpotGame.TabIndex = 125
        Me.lblJackpotGame.Text = "Jackpot Game"
        '
        'ComboBoxJackpotGame
        '
        Me.ComboBoxJackpotGame.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ComboBoxJackpotGame.DropDownHeight = 80
        Me.ComboBoxJackpotGame.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxJackpotGame.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxJackpotGame.FormattingEnabled = True
        Me.ComboBoxJackpotGame.IntegralHeight = False
        Me.ComboBoxJackpotGame.Items.AddRange(New Object() {"(None)", "1 Corner", "1 Diagonal Line", "1 Easy Line", "1 Hard Line", "1 Horizontal Line", "1 Spot", "1 Vertical Line", "18 Spots", "2 Corners", "2 Easy Lines", "2 Hard Lines", "2 Horizontal Lines", "2 Vertical Lines", "3 Corners", "3 Easy Lines", "3 Hard Lines", "3 Horizontal Lines", "3 Vertical Lines", "4 Corners", "4 Easy Lines", "4 Hard Lines", "4 Horizontal Lines", "4 Plus 1", "4 Vertical Lines", "5 Spots", "Bakers Dozen", "BlackOut", "Bow Tie", "C Game", "Chess Board", "Cross Game", "Cupids Arrow", "Double Dozen", "Framed X", "GIN", "H Game", "Hourglass", "Inner Square", "Mini C", "Mini H", "Mini L", "Mini Plus", "Mini T", "Mini X", "Mini Y", "One Of Each", "Outside Square", "Picnic Table", "Quads", "Set-of-16", "Set-of-4", "Set-of-9", "Starburst", "Tic-Tac-Toe", "Triplets", "Twins", "Twisted 7", "Twisted PostageStamp", "Twisted T", "Two Of Each", "W Game", "X Game", "Z Game"})
        Me.ComboBoxJackpotGame.Location = New System.Drawing.Point(213, 87)
        Me.ComboBoxJackpotGame.MaxDropDownItems = 65
        Me.ComboBoxJackpotGame.Name = "ComboBoxJackpotGame"
        Me.ComboBoxJackpotGame.Size = New System.Drawing.Size(121, 23)
        Me.ComboBoxJackpotGame.TabIndex = 88
        '
        'btnActivateAutoMark
        '
        Me.btnActivateAutoMark.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.btnActivateAutoMark.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnActivateAutoMark.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnActivateAutoMark.Location = New System.Drawing.Point(212, 164)
        Me.btnActivateAutoMark.Name = "btnActivateAutoMark"
        Me.btnActivateAutoMark.Size = New System.Drawing.Size(122, 23)
        Me.btnActivateAutoMark.TabIndex = 91
        Me.btnActivateAutoMark.Text = "Activate Auto"
        Me.btnActivateAutoMark.UseVisualStyleBackColor = False
        '
        'RichTextBox2
        '
        Me.RichTextBox2.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RichTextBox2.Location = New System.Drawing.Point(213, 129)
        Me.RichTextBox2.MaxLength = 50
        Me.RichTextBox2.Name = "RichTextBox2"
        Me.RichTextBox2.ReadOnly = True
        Me.RichTextBox2.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.RichTextBox2.Size = New System.Drawing.Size(120, 21)
        Me.RichTextBox2.TabIndex = 128
        Me.RichTextBox2.TabStop = False
        Me.RichTextBox2.Text = "Host"
        '
        'lblHost
        '
        Me.lblHost.AutoSize = True
        Me.lblHost.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHost.ForeColor = System.Drawing.Color.Red
        Me.lblHost.Location = New System.Drawing.Point(210, 112)
        Me.lblHost.Name = "lblHost"
        Me.lblHost.Size = New System.Drawing.Size(32, 14)
        Me.lblHost.TabIndex = 129
        Me.lblHost.Text = "Host"
        '
        'lblRegisterCard3
        '
        Me.lblRegisterCard3.AutoSize = True
        Me.lblRegisterCard3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblRegisterCard3.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRegisterCard3.ForeColor = System.Drawing.SystemColors.Window
        Me.lblRegisterCard3.Location = New System.Drawing.Point(8, 312)
        Me.lblRegisterCard3.Name = "lblRegisterCard3"
        Me.lblRegisterCard3.Size = New System.Drawing.Size(92, 14)
        Me.lblRegisterCard3.TabIndex = 97
        Me.lblRegisterCard3.Text = "Register Card 3"
        '
        'lblCard3O
        '
        Me.lblCard3O.AutoSize = True
        Me.lblCard3O.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCard3O.ForeColor = System.Drawing.Color.MediumSlateBlue
        Me.lblCard3O.Location = New System.Drawing.Point(84, 202)
        Me.lblCard3O.Name = "lblCard3O"
        Me.lblCard3O.Size = New System.Drawing.Size(16, 13)
        Me.lblCard3O.TabIndex = 160
        Me.lblCard3O.Text = "O"
        '
        'lblCard3G
        '
        Me.lblCard3G.AutoSize = True
        Me.lblCard3G.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCard3G.ForeColor = System.Drawing.Color.MediumSlateBlue
        Me.lblCard3G.Location = New System.Drawing.Point(65, 202)
        Me.lblCard3G.Name = "lblCard3G"
        Me.lblCard3G.Size = New System.Drawing.Size(16, 13)
        Me.lblCard3G.TabIndex = 159
        Me.lblCard3G.Text = "G"
        '
        'lblCard3N
        '
        Me.lblCard3N.AutoSize = True
        Me.lblCard3N.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCard3N.ForeColor = System.Drawing.Color.MediumSlateBlue
        Me.lblCard3N.Location = New System.Drawing.Point(48, 202)
        Me.lblCard3N.Name = "lblCard3N"
        Me.lblCard3N.Size = New System.Drawing.Size(16, 13)
        Me.lblCard3N.TabIndex = 158
        Me.lblCard3N.Text = "N"
        '
        'lblCard3I
        '
        Me.lblCard3I.AutoSize = True
        Me.lblCard3I.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCard3I.ForeColor = System.Drawing.Color.MediumSlateBlue
        Me.lblCard3I.Location = New System.Drawing.Point(32, 202)
        Me.lblCard3I.Name = "lblCard3I"
        Me.lblCard3I.Size = New System.Drawing.Size(13, 13)
        Me.lblCard3I.TabIndex = 157
        Me.lblCard3I.Text = "I"
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.ForeColor = System.Drawing.Color.MediumSlateBlue
        Me.Label23.Location = New System.Drawing.Point(48, 200)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(0, 13)
        Me.Label23.TabIndex = 156
        '
        'rtbCard3O5
        '
        Me.rtbCard3O5.BackColor = System.Drawing.SystemColors.ControlDark
        Me.rtbCard3O5.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.rtbCard3O5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rtbCard3O5.ForeColor = System.Drawing.SystemColors.Window
        Me.rtbCard3O5.Location = New System.Drawing.Point(83, 290)
        Me.rtbCard3O5.MaxLength = 2
        Me.rtbCard3O5.Multiline = False
        Me.rtbCard3O5.Name = "rtbCard3O5"
        Me.rtbCard3O5.ReadOnly = True
        Me.rtbCard3O5.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.rtbCard3O5.Size = New System.Drawing.Size(19, 19)
        Me.rtbCard3O5.TabIndex = 155
        Me.rtbCard3O5.TabStop = False
        Me.rtbCard3O5.Text = "65"
        Me.rtbCard3O5.WordWrap = False
        '
        'rtbCard3G5
        '
        Me.rtbCard3G5.BackColor = System.Drawing.SystemColors.ControlDark
        Me.rtbCard3G5.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.rtbCard3G5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rtbCard3G5.ForeColor = System.Drawing.SystemColors.Window
        Me.rtbCard3G5.Location = New System.Drawing.Point(65, 290)
        Me.rtbCard3G5.MaxLength = 2
        Me.rtbCard3G5.Multiline = False
        Me.rtbCard3G5.Name = "rtbCard3G5"
        Me.rtbCard3G5.ReadOnly = True
        Me.rtbCard3G5.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.rtbCard3G5.Size = New System.Drawing.Size(19, 19)
        Me.rtbCard3G5.TabIndex = 154
        Me.rtbCard3G5.TabStop = False
        Me.rtbCard3G5.Text = "53"
        Me.rtbCard3G5.WordWrap = False
        '
        'rtbCard3N5
        '
        Me.rtbCard3N5.BackColor = System.Drawing.SystemColors.ControlDark
        Me.rtbCard3N5.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.rtbCard3N5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rtbCard3N5.ForeColor = System.Drawing.SystemColors.Window
        Me.rtbCard3N5.Location = New System.Drawing.Point(47, 290)
        Me.rtbCard3N5.MaxLength = 2
        Me.rtbCard3N5.Multiline = False
        Me.rtbCard3N5.Name = "rtbCard3N5"
        Me.rtbCard3N5.ReadOnly = True
        Me.rtbCard3N5.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.rtbCard3N5.Size = New System.Drawing.Size(19, 19)
        Me.rtbCard3N5.TabIndex = 153
        Me.rtbCard3N5.TabStop = False
        Me.rtbCard3N5.Text = "44"
        Me.rtbCard3N5.WordWrap = False
        '
        'rtbCard3I5
        '
        Me.rtbCard3I5.BackColor = System.Drawing.SystemColors.ControlDark
        Me.rtbCard3I5.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.rtbCard3I5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rtbCard3I5.ForeColor = System.Drawing.SystemColors.Window
        Me.rtbCard3I5.Location = New System.Drawing.Point(29, 290)
        Me.rtbCard3I5.MaxLength = 2
        Me.rtbCard3I5.Multiline = False
        Me.rtbCard3I5.Name = "rtbCard3I5"
        Me.rtbCard3I5.ReadOnly = True
        Me.rtbCard3I5.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.rtbCard3I5.Size = New System.Drawing.Size(19, 19)
        Me.rtbCard3I5.TabIndex = 152
        Me.rtbCard3I5.TabStop = False
        Me.rtbCard3I5.Text = "16"
        Me.rtbCard3I5.WordWrap = False
        '
        'rtbCard3B5
        '
        Me.rtbCard3B5.BackColor = System.Drawing.SystemColors.ControlDark
        Me.rtbCard3B5.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.rtbCard3B5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rtbCard3B5.ForeColor = System.Drawing.SystemColors.Window
        Me.rtbCard3B5.Location = New System.Drawing.Point(11, 290)
        Me.rtbCard3B5.MaxLength = 2
        Me.rtbCard3B5.Multiline = False
        Me.rtbCard3B5.Name = "rtbCard3B5"
        Me.rtbCard3B5.ReadOnly = True
        Me.rtbCard3B5.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.rtbCard3B5.Size = New System.Drawing.Size(19, 19)
        Me.rtbCard3B5.TabIndex = 151
        Me.rtbCard3B5.TabStop = False
        Me.rtbCard3B5.Text = "06"
        Me.rtbCard3B5.WordWrap = False
        '
        'rtbCard3O4
        '
        Me.rtbCard3O4.BackColor = System.Drawing.SystemColors.ControlDark
        Me.rtbCard3O4.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.rtbCard3O4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rtbCard3O4.ForeColor = System.Drawing.SystemColors.Window
        Me.rtbCard3O4.Location = New System.Drawing.Point(83, 272)
        Me.rtbCard3O4.MaxLength = 2
        Me.rtbCard3O4.Multiline = False
        Me.rtbCard3O4.Name = "rtbCard3O4"
        Me.rtbCard3O4.ReadOnly = True
        Me.rtbCard3O4.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.rtbCard3O4.Size = New System.Drawing.Size(19, 19)
        Me.rtbCard3O4.TabIndex = 150
        Me.rtbCard3O4.TabStop = False
        Me.rtbCard3O4.Text = "72"
        Me.rtbCard3O4.WordWrap = False
        '
        'rtbCard3G4
        '
        Me.rtbCard3G4.BackColor = System.Drawing.SystemColors.ControlDark
        Me.rtbCard3G4.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.rtbCard3G4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rtbCard3G4.ForeColor = System.Drawing.SystemColors.Window
        Me.rtbCard3G4.Location = New System.Drawing.Point(65, 272)
        Me.rtbCard3G4.MaxLength = 2
        Me.rtbCard3G4.Multiline = False
        Me.rtbCard3G4.Name = "rtbCard3G4"
        Me.rtbCard3G4.ReadOnly = True
        Me.rtbCard3G4.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.rtbCard3G4.Size = New System.Drawing.Size(19, 19)
        Me.rtbCard3G4.TabIndex = 149
        Me.rtbCard3G4.TabStop = False
        Me.rtbCard3G4.Text = "46"
        Me.rtbCard3G4.WordWrap = False
        '
        'rtbCard3N4
        '
        Me.rtbCard3N4.BackColor = System.Drawing.SystemColors.ControlDark
        Me.rtbCard3N4.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.rtbCard3N4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rtbCard3N4.ForeColor = System.Drawing.SystemColors.Window
        Me.rtbCard3N4.Location = New System.Drawing.Point(47, 272)
        Me.rtbCard3N4.MaxLength = 2
        Me.rtbCard3N4.Multiline = False
        Me.rtbCard3N4.Name = "rtbCard3N4"
        Me.rtbCard3N4.ReadOnly = True
        Me.rtbCard3N4.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.rtbCard3N4.Size = New System.Drawing.Size(19, 19)
        Me.rtbCard3N4.TabIndex = 148
        Me.rtbCard3N4.TabStop = False
        Me.rtbCard3N4.Text = "42"
        Me.rtbCard3N4.WordWrap = False
        '
        'rtbCard3I4
        '
        Me.rtbCard3I4.BackColor = System.Drawing.SystemColors.ControlDark
        Me.rtbCard3I4.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.rtbCard3I4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rtbCard3I4.ForeColor = System.Drawing.SystemColors.Window
        Me.rtbCard3I4.Location = New System.Drawing.Point(29, 272)
        Me.rtbCard3I4.MaxLength = 2
        Me.rtbCard3I4.Multiline = False
        Me.rtbCard3I4.Name = "rtbCard3I4"
        Me.rtbCard3I4.ReadOnly = True
        Me.rtbCard3I4.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.rtbCard3I4.Size = New System.Drawing.Size(19, 19)
        Me.rtbCard3I4.TabIndex = 147
        Me.rtbCard3I4.TabStop = False
        Me.rtbCard3I4.Text = "24"
        Me.rtbCard3I4.WordWrap = False
        '
        'rtbCard3B4
        '
        Me.rtbCard3B4.BackColor = System.Drawing.SystemColors.ControlDark
        Me.rtbCard3B4.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.rtbCard3B4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rtbCard3B4.ForeColor = System.Drawing.SystemColors.Window
        Me.rtbCard3B4.Location = New System.Drawing.Point(11, 272)
        Me.rtbCard3B4.MaxLength = 2
        Me.rtbCard3B4.Multiline = False
        Me.rtbCard3B4.Name = "rtbCard3B4"
        Me.rtbCard3B4.ReadOnly = True
        Me.rtbCard3B4.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.rtbCard3B4.Size = New System.Drawing.Size(19, 19)
        Me.rtbCard3B4.TabIndex = 146
        Me.rtbCard3B4.TabStop = False
        Me.rtbCard3B4.Text = "12"
        Me.rtbCard3B4.WordWrap = False
        '
        'rtbCard3O3
        '
        Me.rtbCard3O3.BackColor = System.Drawing.SystemColors.ControlDark
        Me.rtbCard3O3.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.rtbCard3O3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rtbCard3O3.ForeColor = System.Drawing.SystemColors.Window
        Me.rtbCard3O3.Location = New System.Drawing.Point(83, 254)
        Me.rtbCard3O3.MaxLength = 2
        Me.rtbCard3O3.Multiline = False
        Me.rtbCard3O3.Name = "rtbCard3O3"
        Me.rtbCard3O3.ReadOnly = True
        Me.rtbCard3O3.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.rtbCard3O3.Size = New System.Drawing.Size(19, 19)
        Me.rtbCard3O3.TabIndex = 145
        Me.rtbCard3O3.TabStop = False
        Me.rtbCard3O3.Text = "61"
        Me.rtbCard3O3.WordWrap = False
        '
        'rtbCard3G3
        '
        Me.rtbCard3G3.BackColor = System.Drawing.SystemColors.ControlDark
        Me.rtbCard3G3.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.rtbCard3G3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rtbCard3G3.ForeColor = System.Drawing.SystemColors.Window
        Me.rtbCard3G3.Location = New System.Drawing.Point(65, 254)
        Me.rtbCard3G3.MaxLength = 2
        Me.rtbCard3G3.Multiline = False
        Me.rtbCard3G3.Name = "rtbCard3G3"
        Me.rtbCard3G3.ReadOnly = True
        Me.rtbCard3G3.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.rtbCard3G3.Size = New System.Drawing.Size(19, 19)
        Me.rtbCard3G3.TabIndex = 144
        Me.rtbCard3G3.TabStop = False
        Me.rtbCard3G3.Text = "59"
        Me.rtbCard3G3.WordWrap = False
        '
        'rtbCard3N3
        '
        Me.rtbCard3N3.BackColor = System.Drawing.Color.Red
        Me.rtbCard3N3.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.rtbCard3N3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rtbCard3N3.ForeColor = System.Drawing.Color.Red
        Me.rtbCard3N3.Location = New System.Drawing.Point(47, 254)
        Me.rtbCard3N3.MaxLength = 2
        Me.rtbCard3N3.Multiline = False
        Me.rtbCard3N3.Name = "rtbCard3N3"
        Me.rtbCard3N3.ReadOnly = True
        Me.rtbCard3N3.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.rtbCard3N3.Size = New System.Drawing.Size(19, 19)
        Me.rtbCard3N3.TabIndex = 143
        Me.rtbCard3N3.TabStop = False
        Me.rtbCard3N3.Text = "99"
        Me.rtbCard3N3.WordWrap = False
        '
        'rtbCard3I3
        '
        Me.rtbCard3I3.BackColor = System.Drawing.SystemColors.ControlDark
        Me.rtbCard3I3.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.rtbCard3I3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rtbCard3I3.ForeColor = System.Drawing.SystemColors.Window
        Me.rtbCard3I3.Location = New System.Drawing.Point(29, 254)
        Me.rtbCard3I3.MaxLength = 2
        Me.rtbCard3I3.Multiline = False
        Me.rtbCard3I3.Name = "rtbCard3I3"
        Me.rtbCard3I3.ReadOnly = True
        Me.rtbCard3I3.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.rtbCard3I3.Size = New System.Drawing.Size(19, 19)
        Me.rtbCard3I3.TabIndex = 142
        Me.rtbCard3I3.TabStop = False
        Me.rtbCard3I3.Text = "20"
        Me.rtbCard3I3.WordWrap = False
        '
        'rtbCard3B3
        '
        Me.rtbCard3B3.BackColor = System.Drawing.SystemColors.ControlDark
        Me.rtbCard3B3.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.rtbCard3B3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rtbCard3B3.ForeColor = System.Drawing.SystemColors.Window
        Me.rtbCard3B3.Location = New System.Drawing.Point(11, 254)
        Me.rtbCard3B3.MaxLength = 2
        Me.rtbCard3B3.Multiline = False
        Me.rtbCard3B3.Name = "rtbCard3B3"
        Me.rtbCard3B3.ReadOnly = True
        Me.rtbCard3B3.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.rtbCard3B3.Size = New System.Drawing.Size(19, 19)
        Me.rtbCard3B3.TabIndex = 141
        Me.rtbCard3B3.TabStop = False
        Me.rtbCard3B3.Text = "11"
        Me.rtbCard3B3.WordWrap = False
        '
        'rtbCard3O2
        '
        Me.rtbCard3O2.BackColor = System.Drawing.SystemColors.ControlDark
        Me.rtbCard3O2.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.rtbCard3O2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rtbCard3O2.ForeColor = System.Drawing.SystemColors.Window
        Me.rtbCard3O2.Location = New System.Drawing.Point(83, 236)
        Me.rtbCard3O2.MaxLength = 2
        Me.rtbCard3O2.Multiline = False
        Me.rtbCard3O2.Name = "rtbCard3O2"
        Me.rtbCard3O2.ReadOnly = True
        Me.rtbCard3O2.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.rtbCard3O2.Size = New System.Drawing.Size(19, 19)
        Me.rtbCard3O2.TabIndex = 140
        Me.rtbCard3O2.TabStop = False
        Me.rtbCard3O2.Text = "75"
        Me.rtbCard3O2.WordWrap = False
        '
        'rtbCard3G2
        '
        Me.rtbCard3G2.BackColor = System.Drawing.SystemColors.ControlDark
        Me.rtbCard3G2.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.rtbCard3G2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rtbCard3G2.ForeColor = System.Drawing.SystemColors.Window
        Me.rtbCard3G2.Location = New System.Drawing.Point(65, 236)
        Me.rtbCard3G2.MaxLength = 2
        Me.rtbCard3G2.Multiline = False
        Me.rtbCard3G2.Name = "rtbCard3G2"
        Me.rtbCard3G2.ReadOnly = True
        Me.rtbCard3G2.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.rtbCard3G2.Size = New System.Drawing.Size(19, 19)
        Me.rtbCard3G2.TabIndex = 139
        Me.rtbCard3G2.TabStop = False
        Me.rtbCard3G2.Text = "56"
        Me.rtbCard3G2.WordWrap = False
        '
        'rtbCard3N2
        '
        Me.rtbCard3N2.BackColor = System.Drawing.SystemColors.ControlDark
        Me.rtbCard3N2.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.rtbCard3N2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rtbCard3N2.ForeColor = System.Drawing.SystemColors.Window
        Me.rtbCard3N2.Location = New System.Drawing.Point(47, 236)
        Me.rtbCard3N2.MaxLength = 2
        Me.rtbCard3N2.Multiline = False
        Me.rtbCard3N2.Name = "rtbCard3N2"
        Me.rtbCard3N2.ReadOnly = True
        Me.rtbCard3N2.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.rtbCard3N2.Size = New System.Drawing.Size(19, 19)
        Me.rtbCard3N2.TabIndex = 138
        Me.rtbCard3N2.TabStop = False
        Me.rtbCard3N2.Text = "37"
        Me.rtbCard3N2.WordWrap = False
        '
        'rtbCard3I2
        '
        Me.rtbCard3I2.BackColor = System.Drawing.SystemColors.ControlDark
        Me.rtbCard3I2.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.rtbCard3I2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rtbCard3I2.ForeColor = System.Drawing.SystemColors.Window
        Me.rtbCard3I2.Location = New System.Drawing.Point(29, 236)
        Me.rtbCard3I2.MaxLength = 2
        Me.rtbCard3I2.Multiline = False
        Me.rtbCard3I2.Name = "rtbCard3I2"
        Me.rtbCard3I2.ReadOnly = True
        Me.rtbCard3I2.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.rtbCard3I2.Size = New System.Drawing.Size(19, 19)
        Me.rtbCard3I2.TabIndex = 137
        Me.rtbCard3I2.TabStop = False
        Me.rtbCard3I2.Text = "18"
        Me.rtbCard3I2.WordWrap = False
        '
        'rtbCard3B2
        '
        Me.rtbCard3B2.BackColor = System.Drawing.SystemColors.ControlDark
        Me.rtbCard3B2.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.rtbCard3B2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rtbCard3B2.ForeColor = System.Drawing.SystemColors.Window
        Me.rtbCard3B2.Location = New System.Drawing.Point(11, 236)
        Me.rtbCard3B2.MaxLength = 2
        Me.rtbCard3B2.Multiline = False
        Me.rtbCard3B2.Name = "rtbCard3B2"
        Me.rtbCard3B2.ReadOnly = True
        Me.rtbCard3B2.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.rtbCard3B2.Size = New System.Drawing.Size(19, 19)
        Me.rtbCard3B2.TabIndex = 136
        Me.rtbCard3B2.TabStop = False
        Me.rtbCard3B2.Text = "01"
        Me.rtbCard3B2.WordWrap = False
        '
        'rtbCard3O1
        '
        Me.rtbCard3O1.BackColor = System.Drawing.SystemColors.ControlDark
        Me.rtbCard3O1.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.rtbCard3O1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rtbCard3O1.ForeColor = System.Drawing.SystemColors.Window
        Me.rtbCard3O1.Location = New System.Drawing.Point(83, 218)
        Me.rtbCard3O1.MaxLength = 2
        Me.rtbCard3O1.Multiline = False
        Me.rtbCard3O1.Name = "rtbCard3O1"
        Me.rtbCard3O1.ReadOnly = True
        Me.rtbCard3O1.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.rtbCard3O1.Size = New System.Drawing.Size(19, 19)
        Me.rtbCard3O1.TabIndex = 135
        Me.rtbCard3O1.TabStop = False
        Me.rtbCard3O1.Text = "62"
        Me.rtbCard3O1.WordWrap = False
        '
        'rtbCard3G1
        '
        Me.rtbCard3G1.BackColor = System.Drawing.SystemColors.ControlDark
        Me.rtbCard3G1.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.rtbCard3G1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rtbCard3G1.ForeColor = System.Drawing.SystemColors.Window
        Me.rtbCard3G1.Location = New System.Drawing.Point(65, 218)
        Me.rtbCard3G1.MaxLength = 2
        Me.rtbCard3G1.Multiline = False
        Me.rtbCard3G1.Name = "rtbCard3G1"
        Me.rtbCard3G1.ReadOnly = True
        Me.rtbCard3G1.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.rtbCard3G1.Size = New System.Drawing.Size(19, 19)
        Me.rtbCard3G1.TabIndex = 134
        Me.rtbCard3G1.TabStop = False
        Me.rtbCard3G1.Text = "48"
        Me.rtbCard3G1.WordWrap = False
        '
        'rtbCard3N1
        '
        Me.rtbCard3N1.BackColor = System.Drawing.SystemColors.ControlDark
        Me.rtbCard3N1.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.rtbCard3N1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rtbCard3N1.ForeColor = System.Drawing.SystemColors.Window
        Me.rtbCard3N1.Location = New System.Drawing.Point(47, 218)
        Me.rtbCard3N1.MaxLength = 2
        Me.rtbCard3N1.Multiline = False
        Me.rtbCard3N1.Name = "rtbCard3N1"
        Me.rtbCard3N1.ReadOnly = True
        Me.rtbCard3N1.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.rtbCard3N1.Size = New System.Drawing.Size(19, 19)
        Me.rtbCard3N1.TabIndex = 133
        Me.rtbCard3N1.TabStop = False
        Me.rtbCard3N1.Text = "33"
        Me.rtbCard3N1.WordWrap = False
        '
        'rtbCard3I1
        '
        Me.rtbCard3I1.BackColor = System.Drawing.SystemColors.ControlDark
        Me.rtbCard3I1.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.rtbCard3I1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rtbCard3I1.ForeColor = System.Drawing.SystemColors.Window
        Me.rtbCard3I1.Location = New System.Drawing.Point(29, 218)
        Me.rtbCard3I1.MaxLength = 2
        Me.rtbCard3I1.Multiline = False
        Me.rtbCard3I1.Name = "rtbCard3I1"
        Me.rtbCard3I1.ReadOnly = True
        Me.rtbCard3I1.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.rtbCard3I1.Size = New System.Drawing.Size(19, 19)
        Me.rtbCard3I1.TabIndex = 132
        Me.rtbCard3I1.TabStop = False
        Me.rtbCard3I1.Text = "26"
        Me.rtbCard3I1.WordWrap = False
        '
        'rtbCard3B1
        '
        Me.rtbCard3B1.BackColor = System.Drawing.SystemColors.ControlDark
        Me.rtbCard3B1.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.rtbCard3B1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rtbCard3B1.ForeColor = System.Drawing.SystemColors.Window
        Me.rtbCard3B1.Location = New System.Drawing.Point(11, 218)
        Me.rtbCard3B1.MaxLength = 2
        Me.rtbCard3B1.Multiline = False
        Me.rtbCard3B1.Name = "rtbCard3B1"
        Me.rtbCard3B1.ReadOnly = True
        Me.rtbCard3B1.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.rtbCard3B1.Size = New System.Drawing.Size(19, 19)
        Me.rtbCard3B1.TabIndex = 131
        Me.rtbCard3B1.TabStop = False
        Me.rtbCard3B1.Text = "08"
        Me.rtbCard3B1.WordWrap = False
        '
        'lblCard3B
        '
        Me.lblCard3B.AutoSize = True
        Me.lblCard3B.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCard3B.ForeColor = System.Drawing.Color.MediumSlateBlue
        Me.lblCard3B.Location = New System.Drawing.Point(13, 202)
        Me.lblCard3B.Name = "lblCard3B"
        Me.lblCard3B.Size = New System.Drawing.Size(15, 13)
        Me.lblCard3B.TabIndex = 130
        Me.lblCard3B.Text = "B"
        '
        'lblRegisterCard4
        '
        Me.lblRegisterCard4.AutoSize = True
        Me.lblRegisterCard4.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblRegisterCard4.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRegisterCard4.ForeColor = System.Drawing.SystemColors.Window
        Me.lblRegisterCard4.Location = New System.Drawing.Point(106, 312)
        Me.lblRegisterCard4.Name = "lblRegisterCard4"
        Me.lblRegisterCard4.Size = New System.Drawing.Size(92, 14)
        Me.lblRegisterCard4.TabIndex = 98
        Me.lblRegisterCard4.Text = "Register Card 4"
        '
        'lblCard4O
        '
        Me.lblCard4O.AutoSize = True
        Me.lblCard4O.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCard4O.ForeColor = System.Drawing.Color.MediumSlateBlue
        Me.lblCard4O.Location = New System.Drawing.Point(182, 202)
        Me.lblCard4O.Name = "lblCard4O"
        Me.lblCard4O.Size = New System.Drawing.Size(16, 13)
        Me.lblCard4O.TabIndex = 192
        Me.lblCard4O.Text = "O"
        '
        'lblCard4G
        '
        Me.lblCard4G.AutoSize = True
        Me.lblCard4G.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCard4G.ForeColor = System.Drawing.Color.MediumSlateBlue
        Me.lblCard4G.Location = New System.Drawing.Point(163, 202)
        Me.lblCard4G.Name = "lblCard4G"
        Me.lblCard4G.Size = New System.Drawing.Size(16, 13)
        Me.lblCard4G.TabIndex = 191
        Me.lblCard4G.Text = "G"
        '
        'lblCard4N
        '
        Me.lblCard4N.AutoSize = True
        Me.lblCard4N.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCard4N.ForeColor = System.Drawing.Color.MediumSlateBlue
        Me.lblCard4N.Location = New System.Drawing.Point(146, 202)
        Me.lblCard4N.Name = "lblCard4N"
        Me.lblCard4N.Size = New System.Drawing.Size(16, 13)
        Me.lblCard4N.TabIndex = 190
        Me.lblCard4N.Text = "N"
        '
        'lblCard4I
        '
        Me.lblCard4I.AutoSize = True
        Me.lblCard4I.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCard4I.ForeColor = System.Drawing.Color.MediumSlateBlue
        Me.lblCard4I.Location = New System.Drawing.Point(130, 202)
        Me.lblCard4I.Name = "lblCard4I"
        Me.lblCard4I.Size = New System.Drawing.Size(13, 13)
        Me.lblCard4I.TabIndex = 189
        Me.lblCard4I.Text = "I"
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label30.ForeColor = System.Drawing.Color.MediumSlateBlue
        Me.Label30.Location = New System.Drawing.Point(146, 200)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(0, 13)
        Me.Label30.TabIndex = 188
        '
        'rtbCard4O5
        '
        Me.rtbCard4O5.BackColor = System.Drawing.SystemColors.ControlDark
        Me.rtbCard4O5.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.rtbCard4O5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rtbCard4O5.ForeColor = System.Drawing.SystemColors.Window
        Me.rtbCard4O5.Location = New System.Drawing.Point(181, 290)
        Me.rtbCard4O5.MaxLength = 2
        Me.rtbCard4O5.Multiline = False
        Me.rtbCard4O5.Name = "rtbCard4O5"
        Me.rtbCard4O5.ReadOnly = True
        Me.rtbCard4O5.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.rtbCard4O5.Size = New System.Drawing.Size(19, 19)
        Me.rtbCard4O5.TabIndex = 187
        Me.rtbCard4O5.TabStop = False
        Me.rtbCard4O5.Text = "64"
        Me.rtbCard4O5.WordWrap = False
        '
        'rtbCard4G5
        '
        Me.rtbCard4G5.BackColor = System.Drawing.SystemColors.ControlDark
        Me.rtbCard4G5.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.rtbCard4G5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rtbCard4G5.ForeColor = System.Drawing.SystemColors.Window
        Me.rtbCard4G5.Location = New System.Drawing.Point(163, 290)
        Me.rtbCard4G5.MaxLength = 2
        Me.rtbCard4G5.Multiline = False
        Me.rtbCard4G5.Name = "rtbCard4G5"
        Me.rtbCard4G5.ReadOnly = True
        Me.rtbCard4G5.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.rtbCard4G5.Size = New System.Drawing.Size(19, 19)
        Me.rtbCard4G5.TabIndex = 186
        Me.rtbCard4G5.TabStop = False
        Me.rtbCard4G5.Text = "54"
        Me.rtbCard4G5.WordWrap = False
        '
        'rtbCard4N5
        '
        Me.rtbCard4N5.BackColor = System.Drawing.SystemColors.ControlDark
        Me.rtbCard4N5.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.rtbCard4N5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rtbCard4N5.ForeColor = System.Drawing.SystemColors.Window
        Me.rtbCard4N5.Location = New System.Drawing.Point(145, 290)
        Me.rtbCard4N5.MaxLength = 2
        Me.rtbCard4N5.Multiline = False
        Me.rtbCard4N5.Name = "rtbCard4N5"
        Me.rtbCard4N5.ReadOnly = True
        Me.rtbCard4N5.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.rtbCard4N5.Size = New System.Drawing.Size(19, 19)
        Me.rtbCard4N5.TabIndex = 185
        Me.rtbCard4N5.TabStop = False
        Me.rtbCard4N5.Text = "44"
        Me.rtbCard4N5.WordWrap = False
        '
        'rtbCard4I5
        '
        Me.rtbCard4I5.BackColor = System.Drawing.SystemColors.ControlDark
        Me.rtbCard4I5.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.rtbCard4I5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rtbCard4I5.ForeColor = System.Drawing.SystemColors.Window
        Me.rtbCard4I5.Location = New System.Drawing.Point(127, 290)
        Me.rtbCard4I5.MaxLength = 2
        Me.rtbCard4I5.Multiline = False
        Me.rtbCard4I5.Name = "rtbCard4I5"
        Me.rtbCard4I5.ReadOnly = True
        Me.rtbCard4I5.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.rtbCard4I5.Size = New System.Drawing.Size(19, 19)
        Me.rtbCard4I5.TabIndex = 184
        Me.rtbCard4I5.TabStop = False
        Me.rtbCard4I5.Text = "23"
        Me.rtbCard4I5.WordWrap = False
        '
        'rtbCard4B5
        '
        Me.rtbCard4B5.BackColor = System.Drawing.SystemColors.ControlDark
        Me.rtbCard4B5.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.rtbCard4B5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rtbCard4B5.ForeColor = System.Drawing.SystemColors.Window
        Me.rtbCard4B5.Location = New System.Drawing.Point(109, 290)
        Me.rtbCard4B5.MaxLength = 2
        Me.rtbCard4B5.Multiline = False
        Me.rtbCard4B5.Name = "rtbCard4B5"
        Me.rtbCard4B5.ReadOnly = True
        Me.rtbCard4B5.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.rtbCard4B5.Size = New System.Drawing.Size(19, 19)
        Me.rtbCard4B5.TabIndex = 183
        Me.rtbCard4B5.TabStop = False
        Me.rtbCard4B5.Text = "02"
        Me.rtbCard4B5.WordWrap = False
        '
        'rtbCard4O4
        '
        Me.rtbCard4O4.BackColor = System.Drawing.SystemColors.ControlDark
        Me.rtbCard4O4.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.rtbCard4O4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rtbCard4O4.ForeColor = System.Drawing.SystemColors.Window
        Me.rtbCard4O4.Location = New System.Drawing.Point(181, 272)
        Me.rtbCard4O4.MaxLength = 2
        Me.rtbCard4O4.Multiline = False
        Me.rtbCard4O4.Name = "rtbCard4O4"
        Me.rtbCard4O4.ReadOnly = True
        Me.rtbCard4O4.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.rtbCard4O4.Size = New System.Drawing.Size(19, 19)
        Me.rtbCard4O4.TabIndex = 182
        Me.rtbCard4O4.TabStop = False
        Me.rtbCard4O4.Text = "69"
        Me.rtbCard4O4.WordWrap = False
        '
        'rtbCard4G4
        '
        Me.rtbCard4G4.BackColor = System.Drawing.SystemColors.ControlDark
        Me.rtbCard4G4.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.rtbCard4G4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rtbCard4G4.ForeColor = System.Drawing.SystemColors.Window
        Me.rtbCard4G4.Location = New System.Drawing.Point(163, 272)
        Me.rtbCard4G4.MaxLength = 2
        Me.rtbCard4G4.Multiline = False
        Me.rtbCard4G4.Name = "rtbCard4G4"
        Me.rtbCard4G4.ReadOnly = True
        Me.rtbCard4G4.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.rtbCard4G4.Size = New System.Drawing.Size(19, 19)
        Me.rtbCard4G4.TabIndex = 181
        Me.rtbCard4G4.TabStop = False
        Me.rtbCard4G4.Text = "58"
        Me.rtbCard4G4.WordWrap = False
        '
        'rtbCard4N4
        '
        Me.rtbCard4N4.BackColor = System.Drawing.SystemColors.ControlDark
        Me.rtbCard4N4.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.rtbCard4N4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rtbCard4N4.ForeColor = System.Drawing.SystemColors.Window
        Me.rtbCard4N4.Location = New System.Drawing.Point(145, 272)
        Me.rtbCard4N4.MaxLength = 2
        Me.rtbCard4N4.Multiline = False
        Me.rtbCard4N4.Name = "rtbCard4N4"
        Me.rtbCard4N4.ReadOnly = True
        Me.rtbCard4N4.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.rtbCard4N4.Size = New System.Drawing.Size(19, 19)
        Me.rtbCard4N4.TabIndex = 180
        Me.rtbCard4N4.TabStop = False
        Me.rtbCard4N4.Text = "32"
        Me.rtbCard4N4.WordWrap = False
        '
        'rtbCard4I4
        '
        Me.rtbCard4I4.BackColor = System.Drawing.SystemColors.ControlDark
        Me.rtbCard4I4.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.rtbCard4I4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rtbCard4I4.ForeColor = System.Drawing.SystemColors.Window
        Me.rtbCard4I4.Location = New System.Drawing.Point(127, 272)
        Me.rtbCard4I4.MaxLength = 2
        Me.rtbCard4I4.Multiline = False
        Me.rtbCard4I4.Name = "rtbCard4I4"
        Me.rtbCard4I4.ReadOnly = True
        Me.rtbCard4I4.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.rtbCard4I4.Size = New System.Drawing.Size(19, 19)
        Me.rtbCard4I4.TabIndex = 179
        Me.rtbCard4I4.TabStop = False
        Me.rtbCard4I4.Text = "29"
        Me.rtbCard4I4.WordWrap = False
        '
        'rtbCard4B4
        '
        Me.rtbCard4B4.BackColor = System.Drawing.SystemColors.ControlDark
        Me.rtbCard4B4.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.rtbCard4B4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rtbCard4B4.ForeColor = System.Drawing.SystemColors.Window
        Me.rtbCard4B4.Location = New System.Drawing.Point(109, 272)
        Me.rtbCard4B4.MaxLength = 2
        Me.rtbCard4B4.Multiline = False
        Me.rtbCard4B4.Name = "rtbCard4B4"
        Me.rtbCard4B4.ReadOnly = True
        Me.rtbCard4B4.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.rtbCard4B4.Size = New System.Drawing.Size(19, 19)
        Me.rtbCard4B4.TabIndex = 178
        Me.rtbCard4B4.TabStop = False
        Me.rtbCard4B4.Text = "11"
        Me.rtbCard4B4.WordWrap = False
        '
        'rtbCard4O3
        '
        Me.rtbCard4O3.BackColor = System.Drawing.SystemColors.ControlDark
        Me.rtbCard4O3.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.rtbCard4O3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rtbCard4O3.ForeColor = System.Drawing.SystemColors.Window
        Me.rtbCard4O3.Location = New System.Drawing.Point(181, 254)
        Me.rtbCard4O3.MaxLength = 2
        Me.rtbCard4O3.Multiline = False
        Me.rtbCard4O3.Name = "rtbCard4O3"
        Me.rtbCard4O3.ReadOnly = True
        Me.rtbCard4O3.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.rtbCard4O3.Size = New System.Drawing.Size(19, 19)
        Me.rtbCard4O3.TabIndex = 177
        Me.rtbCard4O3.TabStop = False
        Me.rtbCard4O3.Text = "61"
        Me.rtbCard4O3.WordWrap = False
        '
        'rtbCard4G3
        '
        Me.rtbCard4G3.BackColor = System.Drawing.SystemColors.ControlDark
        Me.rtbCard4G3.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.rtbCard4G3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rtbCard4G3.ForeColor = System.Drawing.SystemColors.Window
        Me.rtbCard4G3.Location = New System.Drawing.Point(163, 254)
        Me.rtbCard4G3.MaxLength = 2
        Me.rtbCard4G3.Multiline = False
        Me.rtbCard4G3.Name = "rtbCard4G3"
        Me.rtbCard4G3.ReadOnly = True
        Me.rtbCard4G3.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.rtbCard4G3.Size = New System.Drawing.Size(19, 19)
        Me.rtbCard4G3.TabIndex = 176
        Me.rtbCard4G3.TabStop = False
        Me.rtbCard4G3.Text = "60"
        Me.rtbCard4G3.WordWrap = False
        '
        'rtbCard4N3
        '
        Me.rtbCard4N3.BackColor = System.Drawing.Color.Red
        Me.rtbCard4N3.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.rtbCard4N3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rtbCard4N3.ForeColor = System.Drawing.Color.Red
        Me.rtbCard4N3.Location = New System.Drawing.Point(145, 254)
        Me.rtbCard4N3.MaxLength = 2
        Me.rtbCard4N3.Multiline = False
        Me.rtbCard4N3.Name = "rtbCard4N3"
        Me.rtbCard4N3.ReadOnly = True
        Me.rtbCard4N3.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.rtbCard4N3.Size = New System.Drawing.Size(19, 19)
        Me.rtbCard4N3.TabIndex = 175
        Me.rtbCard4N3.TabStop = False
        Me.rtbCard4N3.Text = "99"
        Me.rtbCard4N3.WordWrap = False
        '
        'rtbCard4I3
        '
        Me.rtbCard4I3.BackColor = System.Drawing.SystemColors.ControlDark
        Me.rtbCard4I3.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.rtbCard4I3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rtbCard4I3.ForeColor = System.Drawing.SystemColors.Window
        Me.rtbCard4I3.Location = New System.Drawing.Point(127, 254)
        Me.rtbCard4I3.MaxLength = 2
        Me.rtbCard4I3.Multiline = False
        Me.rtbCard4I3.Name = "rtbCard4I3"
        Me.rtbCard4I3.ReadOnly = True
        Me.rtbCard4I3.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.rtbCard4I3.Size = New System.Drawing.Size(19, 19)
        Me.rtbCard4I3.TabIndex = 174
        Me.rtbCard4I3.TabStop = False
        Me.rtbCard4I3.Text = "18"
        Me.rtbCard4I3.WordWrap = False
    End Sub

End Class
