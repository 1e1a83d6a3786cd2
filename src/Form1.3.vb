Partial Class Form1
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart4()
        '
        'rtbCard4B3
        '
        Me.rtbCard4B3.BackColor = System.Drawing.SystemColors.ControlDark
        Me.rtbCard4B3.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.rtbCard4B3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rtbCard4B3.ForeColor = System.Drawing.SystemColors.Window
        Me.rtbCard4B3.Location = New System.Drawing.Point(109, 254)
        Me.rtbCard4B3.MaxLength = 2
        Me.rtbCard4B3.Multiline = False
        Me.rtbCard4B3.Name = "rtbCard4B3"
        Me.rtbCard4B3.ReadOnly = True
        Me.rtbCard4B3.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.rtbCard4B3.Size = New System.Drawing.Size(19, 19)
        Me.rtbCard4B3.TabIndex = 173
        Me.rtbCard4B3.TabStop = False
        Me.rtbCard4B3.Text = "09"
        Me.rtbCard4B3.WordWrap = False
        '
        'rtbCard4O2
        '
        Me.rtbCard4O2.BackColor = System.Drawing.SystemColors.ControlDark
        Me.rtbCard4O2.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.rtbCard4O2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rtbCard4O2.ForeColor = System.Drawing.SystemColors.Window
        Me.rtbCard4O2.Location = New System.Drawing.Point(181, 236)
        Me.rtbCard4O2.MaxLength = 2
        Me.rtbCard4O2.Multiline = False
        Me.rtbCard4O2.Name = "rtbCard4O2"
        Me.rtbCard4O2.ReadOnly = True
        Me.rtbCard4O2.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.rtbCard4O2.Size = New System.Drawing.Size(19, 19)
        Me.rtbCard4O2.TabIndex = 172
        Me.rtbCard4O2.TabStop = False
        Me.rtbCard4O2.Text = "67"
        Me.rtbCard4O2.WordWrap = False
        '
        'rtbCard4G2
        '
        Me.rtbCard4G2.BackColor = System.Drawing.SystemColors.ControlDark
        Me.rtbCard4G2.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.rtbCard4G2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rtbCard4G2.ForeColor = System.Drawing.SystemColors.Window
        Me.rtbCard4G2.Location = New System.Drawing.Point(163, 236)
        Me.rtbCard4G2.MaxLength = 2
        Me.rtbCard4G2.Multiline = False
        Me.rtbCard4G2.Name = "rtbCard4G2"
        Me.rtbCard4G2.ReadOnly = True
        Me.rtbCard4G2.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.rtbCard4G2.Size = New System.Drawing.Size(19, 19)
        Me.rtbCard4G2.TabIndex = 171
        Me.rtbCard4G2.TabStop = False
        Me.rtbCard4G2.Text = "51"
        Me.rtbCard4G2.WordWrap = False
        '
        'rtbCard4N2
        '
        Me.rtbCard4N2.BackColor = System.Drawing.SystemColors.ControlDark
        Me.rtbCard4N2.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.rtbCard4N2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rtbCard4N2.ForeColor = System.Drawing.SystemColors.Window
        Me.rtbCard4N2.Location = New System.Drawing.Point(145, 236)
        Me.rtbCard4N2.MaxLength = 2
        Me.rtbCard4N2.Multiline = False
        Me.rtbCard4N2.Name = "rtbCard4N2"
        Me.rtbCard4N2.ReadOnly = True
        Me.rtbCard4N2.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.rtbCard4N2.Size = New System.Drawing.Size(19, 19)
        Me.rtbCard4N2.TabIndex = 170
        Me.rtbCard4N2.TabStop = False
        Me.rtbCard4N2.Text = "45"
        Me.rtbCard4N2.WordWrap = False
        '
        'rtbCard4I2
        '
        Me.rtbCard4I2.BackColor = System.Drawing.SystemColors.ControlDark
        Me.rtbCard4I2.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.rtbCard4I2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rtbCard4I2.ForeColor = System.Drawing.SystemColors.Window
        Me.rtbCard4I2.Location = New System.Drawing.Point(127, 236)
        Me.rtbCard4I2.MaxLength = 2
        Me.rtbCard4I2.Multiline = False
        Me.rtbCard4I2.Name = "rtbCard4I2"
        Me.rtbCard4I2.ReadOnly = True
        Me.rtbCard4I2.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.rtbCard4I2.Size = New System.Drawing.Size(19, 19)
        Me.rtbCard4I2.TabIndex = 169
        Me.rtbCard4I2.TabStop = False
        Me.rtbCard4I2.Text = "28"
        Me.rtbCard4I2.WordWrap = False
        '
        'rtbCard4B2
        '
        Me.rtbCard4B2.BackColor = System.Drawing.SystemColors.ControlDark
        Me.rtbCard4B2.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.rtbCard4B2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rtbCard4B2.ForeColor = System.Drawing.SystemColors.Window
        Me.rtbCard4B2.Location = New System.Drawing.Point(109, 236)
        Me.rtbCard4B2.MaxLength = 2
        Me.rtbCard4B2.Multiline = False
        Me.rtbCard4B2.Name = "rtbCard4B2"
        Me.rtbCard4B2.ReadOnly = True
        Me.rtbCard4B2.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.rtbCard4B2.Size = New System.Drawing.Size(19, 19)
        Me.rtbCard4B2.TabIndex = 168
        Me.rtbCard4B2.TabStop = False
        Me.rtbCard4B2.Text = "06"
        Me.rtbCard4B2.WordWrap = False
        '
        'rtbCard4O1
        '
        Me.rtbCard4O1.BackColor = System.Drawing.SystemColors.ControlDark
        Me.rtbCard4O1.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.rtbCard4O1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rtbCard4O1.ForeColor = System.Drawing.SystemColors.Window
        Me.rtbCard4O1.Location = New System.Drawing.Point(181, 218)
        Me.rtbCard4O1.MaxLength = 2
        Me.rtbCard4O1.Multiline = False
        Me.rtbCard4O1.Name = "rtbCard4O1"
        Me.rtbCard4O1.ReadOnly = True
        Me.rtbCard4O1.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.rtbCard4O1.Size = New System.Drawing.Size(19, 19)
        Me.rtbCard4O1.TabIndex = 167
        Me.rtbCard4O1.TabStop = False
        Me.rtbCard4O1.Text = "74"
        Me.rtbCard4O1.WordWrap = False
        '
        'rtbCard4G1
        '
        Me.rtbCard4G1.BackColor = System.Drawing.SystemColors.ControlDark
        Me.rtbCard4G1.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.rtbCard4G1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rtbCard4G1.ForeColor = System.Drawing.SystemColors.Window
        Me.rtbCard4G1.Location = New System.Drawing.Point(163, 218)
        Me.rtbCard4G1.MaxLength = 2
        Me.rtbCard4G1.Multiline = False
        Me.rtbCard4G1.Name = "rtbCard4G1"
        Me.rtbCard4G1.ReadOnly = True
        Me.rtbCard4G1.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.rtbCard4G1.Size = New System.Drawing.Size(19, 19)
        Me.rtbCard4G1.TabIndex = 166
        Me.rtbCard4G1.TabStop = False
        Me.rtbCard4G1.Text = "52"
        Me.rtbCard4G1.WordWrap = False
        '
        'rtbCard4N1
        '
        Me.rtbCard4N1.BackColor = System.Drawing.SystemColors.ControlDark
        Me.rtbCard4N1.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.rtbCard4N1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rtbCard4N1.ForeColor = System.Drawing.SystemColors.Window
        Me.rtbCard4N1.Location = New System.Drawing.Point(145, 218)
        Me.rtbCard4N1.MaxLength = 2
        Me.rtbCard4N1.Multiline = False
        Me.rtbCard4N1.Name = "rtbCard4N1"
        Me.rtbCard4N1.ReadOnly = True
        Me.rtbCard4N1.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.rtbCard4N1.Size = New System.Drawing.Size(19, 19)
        Me.rtbCard4N1.TabIndex = 165
        Me.rtbCard4N1.TabStop = False
        Me.rtbCard4N1.Text = "41"
        Me.rtbCard4N1.WordWrap = False
        '
        'rtbCard4I1
        '
        Me.rtbCard4I1.BackColor = System.Drawing.SystemColors.ControlDark
        Me.rtbCard4I1.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.rtbCard4I1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rtbCard4I1.ForeColor = System.Drawing.SystemColors.Window
        Me.rtbCard4I1.Location = New System.Drawing.Point(127, 218)
        Me.rtbCard4I1.MaxLength = 2
        Me.rtbCard4I1.Multiline = False
        Me.rtbCard4I1.Name = "rtbCard4I1"
        Me.rtbCard4I1.ReadOnly = True
        Me.rtbCard4I1.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.rtbCard4I1.Size = New System.Drawing.Size(19, 19)
        Me.rtbCard4I1.TabIndex = 164
        Me.rtbCard4I1.TabStop = False
        Me.rtbCard4I1.Text = "21"
        Me.rtbCard4I1.WordWrap = False
        '
        'rtbCard4B1
        '
        Me.rtbCard4B1.BackColor = System.Drawing.SystemColors.ControlDark
        Me.rtbCard4B1.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.rtbCard4B1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rtbCard4B1.ForeColor = System.Drawing.SystemColors.Window
        Me.rtbCard4B1.Location = New System.Drawing.Point(109, 218)
        Me.rtbCard4B1.MaxLength = 2
        Me.rtbCard4B1.Multiline = False
        Me.rtbCard4B1.Name = "rtbCard4B1"
        Me.rtbCard4B1.ReadOnly = True
        Me.rtbCard4B1.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.rtbCard4B1.Size = New System.Drawing.Size(19, 19)
        Me.rtbCard4B1.TabIndex = 163
        Me.rtbCard4B1.TabStop = False
        Me.rtbCard4B1.Text = "13"
        Me.rtbCard4B1.WordWrap = False
        '
        'lblCard4B
        '
        Me.lblCard4B.AutoSize = True
        Me.lblCard4B.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCard4B.ForeColor = System.Drawing.Color.MediumSlateBlue
        Me.lblCard4B.Location = New System.Drawing.Point(111, 202)
        Me.lblCard4B.Name = "lblCard4B"
        Me.lblCard4B.Size = New System.Drawing.Size(15, 13)
        Me.lblCard4B.TabIndex = 162
        Me.lblCard4B.Text = "B"
        '
        'lblRegisterCard5
        '
        Me.lblRegisterCard5.AutoSize = True
        Me.lblRegisterCard5.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblRegisterCard5.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRegisterCard5.ForeColor = System.Drawing.SystemColors.Window
        Me.lblRegisterCard5.Location = New System.Drawing.Point(204, 312)
        Me.lblRegisterCard5.Name = "lblRegisterCard5"
        Me.lblRegisterCard5.Size = New System.Drawing.Size(92, 14)
        Me.lblRegisterCard5.TabIndex = 99
        Me.lblRegisterCard5.Text = "Register Card 5"
        '
        'lblCard5O
        '
        Me.lblCard5O.AutoSize = True
        Me.lblCard5O.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCard5O.ForeColor = System.Drawing.Color.MediumSlateBlue
        Me.lblCard5O.Location = New System.Drawing.Point(280, 202)
        Me.lblCard5O.Name = "lblCard5O"
        Me.lblCard5O.Size = New System.Drawing.Size(16, 13)
        Me.lblCard5O.TabIndex = 224
        Me.lblCard5O.Text = "O"
        '
        'lblCard5G
        '
        Me.lblCard5G.AutoSize = True
        Me.lblCard5G.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCard5G.ForeColor = System.Drawing.Color.MediumSlateBlue
        Me.lblCard5G.Location = New System.Drawing.Point(261, 202)
        Me.lblCard5G.Name = "lblCard5G"
        Me.lblCard5G.Size = New System.Drawing.Size(16, 13)
        Me.lblCard5G.TabIndex = 223
        Me.lblCard5G.Text = "G"
        '
        'lblCard5N
        '
        Me.lblCard5N.AutoSize = True
        Me.lblCard5N.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCard5N.ForeColor = System.Drawing.Color.MediumSlateBlue
        Me.lblCard5N.Location = New System.Drawing.Point(244, 202)
        Me.lblCard5N.Name = "lblCard5N"
        Me.lblCard5N.Size = New System.Drawing.Size(16, 13)
        Me.lblCard5N.TabIndex = 222
        Me.lblCard5N.Text = "N"
        '
        'lblCard5I
        '
        Me.lblCard5I.AutoSize = True
        Me.lblCard5I.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCard5I.ForeColor = System.Drawing.Color.MediumSlateBlue
        Me.lblCard5I.Location = New System.Drawing.Point(228, 202)
        Me.lblCard5I.Name = "lblCard5I"
        Me.lblCard5I.Size = New System.Drawing.Size(13, 13)
        Me.lblCard5I.TabIndex = 221
        Me.lblCard5I.Text = "I"
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label37.ForeColor = System.Drawing.Color.MediumSlateBlue
        Me.Label37.Location = New System.Drawing.Point(244, 200)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(0, 13)
        Me.Label37.TabIndex = 220
        '
        'rtbCard5O5
        '
        Me.rtbCard5O5.BackColor = System.Drawing.SystemColors.ControlDark
        Me.rtbCard5O5.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.rtbCard5O5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rtbCard5O5.ForeColor = System.Drawing.SystemColors.Window
        Me.rtbCard5O5.Location = New System.Drawing.Point(279, 290)
        Me.rtbCard5O5.MaxLength = 2
        Me.rtbCard5O5.Multiline = False
        Me.rtbCard5O5.Name = "rtbCard5O5"
        Me.rtbCard5O5.ReadOnly = True
        Me.rtbCard5O5.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.rtbCard5O5.Size = New System.Drawing.Size(19, 19)
        Me.rtbCard5O5.TabIndex = 219
        Me.rtbCard5O5.TabStop = False
        Me.rtbCard5O5.Text = "62"
        Me.rtbCard5O5.WordWrap = False
        '
        'rtbCard5G5
        '
        Me.rtbCard5G5.BackColor = System.Drawing.SystemColors.ControlDark
        Me.rtbCard5G5.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.rtbCard5G5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rtbCard5G5.ForeColor = System.Drawing.SystemColors.Window
        Me.rtbCard5G5.Location = New System.Drawing.Point(261, 290)
        Me.rtbCard5G5.MaxLength = 2
        Me.rtbCard5G5.Multiline = False
        Me.rtbCard5G5.Name = "rtbCard5G5"
        Me.rtbCard5G5.ReadOnly = True
        Me.rtbCard5G5.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.rtbCard5G5.Size = New System.Drawing.Size(19, 19)
        Me.rtbCard5G5.TabIndex = 218
        Me.rtbCard5G5.TabStop = False
        Me.rtbCard5G5.Text = "49"
        Me.rtbCard5G5.WordWrap = False
        '
        'rtbCard5N5
        '
        Me.rtbCard5N5.BackColor = System.Drawing.SystemColors.ControlDark
        Me.rtbCard5N5.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.rtbCard5N5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rtbCard5N5.ForeColor = System.Drawing.SystemColors.Window
        Me.rtbCard5N5.Location = New System.Drawing.Point(243, 290)
        Me.rtbCard5N5.MaxLength = 2
        Me.rtbCard5N5.Multiline = False
        Me.rtbCard5N5.Name = "rtbCard5N5"
        Me.rtbCard5N5.ReadOnly = True
        Me.rtbCard5N5.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.rtbCard5N5.Size = New System.Drawing.Size(19, 19)
        Me.rtbCard5N5.TabIndex = 217
        Me.rtbCard5N5.TabStop = False
        Me.rtbCard5N5.Text = "34"
        Me.rtbCard5N5.WordWrap = False
        '
        'rtbCard5I5
        '
        Me.rtbCard5I5.BackColor = System.Drawing.SystemColors.ControlDark
        Me.rtbCard5I5.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.rtbCard5I5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rtbCard5I5.ForeColor = System.Drawing.SystemColors.Window
        Me.rtbCard5I5.Location = New System.Drawing.Point(225, 290)
        Me.rtbCard5I5.MaxLength = 2
        Me.rtbCard5I5.Multiline = False
        Me.rtbCard5I5.Name = "rtbCard5I5"
        Me.rtbCard5I5.ReadOnly = True
        Me.rtbCard5I5.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.rtbCard5I5.Size = New System.Drawing.Size(19, 19)
        Me.rtbCard5I5.TabIndex = 216
        Me.rtbCard5I5.TabStop = False
        Me.rtbCard5I5.Text = "26"
        Me.rtbCard5I5.WordWrap = False
        '
        'rtbCard5B5
        '
        Me.rtbCard5B5.BackColor = System.Drawing.SystemColors.ControlDark
        Me.rtbCard5B5.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.rtbCard5B5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rtbCard5B5.ForeColor = System.Drawing.SystemColors.Window
        Me.rtbCard5B5.Location = New System.Drawing.Point(207, 290)
        Me.rtbCard5B5.MaxLength = 2
        Me.rtbCard5B5.Multiline = False
        Me.rtbCard5B5.Name = "rtbCard5B5"
        Me.rtbCard5B5.ReadOnly = True
        Me.rtbCard5B5.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.rtbCard5B5.Size = New System.Drawing.Size(19, 19)
        Me.rtbCard5B5.TabIndex = 215
        Me.rtbCard5B5.TabStop = False
        Me.rtbCard5B5.Text = "07"
        Me.rtbCard5B5.WordWrap = False
        '
        'rtbCard5O4
        '
        Me.rtbCard5O4.BackColor = System.Drawing.SystemColors.ControlDark
        Me.rtbCard5O4.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.rtbCard5O4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rtbCard5O4.ForeColor = System.Drawing.SystemColors.Window
        Me.rtbCard5O4.Location = New System.Drawing.Point(279, 272)
        Me.rtbCard5O4.MaxLength = 2
        Me.rtbCard5O4.Multiline = False
        Me.rtbCard5O4.Name = "rtbCard5O4"
        Me.rtbCard5O4.ReadOnly = True
        Me.rtbCard5O4.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.rtbCard5O4.Size = New System.Drawing.Size(19, 19)
        Me.rtbCard5O4.TabIndex = 214
        Me.rtbCard5O4.TabStop = False
        Me.rtbCard5O4.Text = "63"
        Me.rtbCard5O4.WordWrap = False
        '
        'rtbCard5G4
        '
        Me.rtbCard5G4.BackColor = System.Drawing.SystemColors.ControlDark
        Me.rtbCard5G4.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.rtbCard5G4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rtbCard5G4.ForeColor = System.Drawing.SystemColors.Window
        Me.rtbCard5G4.Location = New System.Drawing.Point(261, 272)
        Me.rtbCard5G4.MaxLength = 2
        Me.rtbCard5G4.Multiline = False
        Me.rtbCard5G4.Name = "rtbCard5G4"
        Me.rtbCard5G4.ReadOnly = True
        Me.rtbCard5G4.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.rtbCard5G4.Size = New System.Drawing.Size(19, 19)
        Me.rtbCard5G4.TabIndex = 213
        Me.rtbCard5G4.TabStop = False
        Me.rtbCard5G4.Text = "51"
        Me.rtbCard5G4.WordWrap = False
        '
        'rtbCard5N4
        '
        Me.rtbCard5N4.BackColor = System.Drawing.SystemColors.ControlDark
        Me.rtbCard5N4.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.rtbCard5N4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rtbCard5N4.ForeColor = System.Drawing.SystemColors.Window
        Me.rtbCard5N4.Location = New System.Drawing.Point(243, 272)
        Me.rtbCard5N4.MaxLength = 2
        Me.rtbCard5N4.Multiline = False
        Me.rtbCard5N4.Name = "rtbCard5N4"
        Me.rtbCard5N4.ReadOnly = True
        Me.rtbCard5N4.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.rtbCard5N4.Size = New System.Drawing.Size(19, 19)
        Me.rtbCard5N4.TabIndex = 212
        Me.rtbCard5N4.TabStop = False
        Me.rtbCard5N4.Text = "35"
        Me.rtbCard5N4.WordWrap = False
        '
        'rtbCard5I4
        '
        Me.rtbCard5I4.BackColor = System.Drawing.SystemColors.ControlDark
        Me.rtbCard5I4.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.rtbCard5I4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rtbCard5I4.ForeColor = System.Drawing.SystemColors.Window
        Me.rtbCard5I4.Location = New System.Drawing.Point(225, 272)
        Me.rtbCard5I4.MaxLength = 2
        Me.rtbCard5I4.Multiline = False
        Me.rtbCard5I4.Name = "rtbCard5I4"
        Me.rtbCard5I4.ReadOnly = True
        Me.rtbCard5I4.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.rtbCard5I4.Size = New System.Drawing.Size(19, 19)
        Me.rtbCard5I4.TabIndex = 211
        Me.rtbCard5I4.TabStop = False
        Me.rtbCard5I4.Text = "23"
        Me.rtbCard5I4.WordWrap = False
        '
        'rtbCard5B4
        '
        Me.rtbCard5B4.BackColor = System.Drawing.SystemColors.ControlDark
        Me.rtbCard5B4.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.rtbCard5B4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rtbCard5B4.ForeColor = System.Drawing.SystemColors.Window
        Me.rtbCard5B4.Location = New System.Drawing.Point(207, 272)
        Me.rtbCard5B4.MaxLength = 2
        Me.rtbCard5B4.Multiline = False
        Me.rtbCard5B4.Name = "rtbCard5B4"
        Me.rtbCard5B4.ReadOnly = True
        Me.rtbCard5B4.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.rtbCard5B4.Size = New System.Drawing.Size(19, 19)
        Me.rtbCard5B4.TabIndex = 210
        Me.rtbCard5B4.TabStop = False
        Me.rtbCard5B4.Text = "11"
        Me.rtbCard5B4.WordWrap = False
        '
        'rtbCard5O3
        '
        Me.rtbCard5O3.BackColor = System.Drawing.SystemColors.ControlDark
        Me.rtbCard5O3.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.rtbCard5O3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rtbCard5O3.ForeColor = System.Drawing.SystemColors.Window
        Me.rtbCard5O3.Location = New System.Drawing.Point(279, 254)
        Me.rtbCard5O3.MaxLength = 2
        Me.rtbCard5O3.Multiline = False
        Me.rtbCard5O3.Name = "rtbCard5O3"
        Me.rtbCard5O3.ReadOnly = True
        Me.rtbCard5O3.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.rtbCard5O3.Size = New System.Drawing.Size(19, 19)
        Me.rtbCard5O3.TabIndex = 209
        Me.rtbCard5O3.TabStop = False
        Me.rtbCard5O3.Text = "67"
        Me.rtbCard5O3.WordWrap = False
        '
        'rtbCard5G3
        '
        Me.rtbCard5G3.BackColor = System.Drawing.SystemColors.ControlDark
        Me.rtbCard5G3.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.rtbCard5G3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rtbCard5G3.ForeColor = System.Drawing.SystemColors.Window
        Me.rtbCard5G3.Location = New System.Drawing.Point(261, 254)
        Me.rtbCard5G3.MaxLength = 2
        Me.rtbCard5G3.Multiline = False
        Me.rtbCard5G3.Name = "rtbCard5G3"
        Me.rtbCard5G3.ReadOnly = True
        Me.rtbCard5G3.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.rtbCard5G3.Size = New System.Drawing.Size(19, 19)
        Me.rtbCard5G3.TabIndex = 208
        Me.rtbCard5G3.TabStop = False
        Me.rtbCard5G3.Text = "54"
        Me.rtbCard5G3.WordWrap = False
        '
        'rtbCard5N3
        '
        Me.rtbCard5N3.BackColor = System.Drawing.Color.Red
        Me.rtbCard5N3.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.rtbCard5N3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rtbCard5N3.ForeColor = System.Drawing.Color.Red
        Me.rtbCard5N3.Location = New System.Drawing.Point(243, 254)
        Me.rtbCard5N3.MaxLength = 2
        Me.rtbCard5N3.Multiline = False
        Me.rtbCard5N3.Name = "rtbCard5N3"
        Me.rtbCard5N3.ReadOnly = True
        Me.rtbCard5N3.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.rtbCard5N3.Size = New System.Drawing.Size(19, 19)
        Me.rtbCard5N3.TabIndex = 207
        Me.rtbCard5N3.TabStop = False
        Me.rtbCard5N3.Text = "99"
        Me.rtbCard5N3.WordWrap = False
        '
        'rtbCard5I3
        '
        Me.rtbCard5I3.BackColor = System.Drawing.SystemColors.ControlDark
        Me.rtbCard5I3.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.rtbCard5I3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rtbCard5I3.ForeColor = System.Drawing.SystemColors.Window
        Me.rtbCard5I3.Location = New System.Drawing.Point(225, 254)
        Me.rtbCard5I3.MaxLength = 2
        Me.rtbCard5I3.Multiline = False
        Me.rtbCard5I3.Name = "rtbCard5I3"
        Me.rtbCard5I3.ReadOnly = True
        Me.rtbCard5I3.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.rtbCard5I3.Size = New System.Drawing.Size(19, 19)
        Me.rtbCard5I3.TabIndex = 206
        Me.rtbCard5I3.TabStop = False
        Me.rtbCard5I3.Text = "20"
        Me.rtbCard5I3.WordWrap = False
        '
        'rtbCard5B3
        '
        Me.rtbCard5B3.BackColor = System.Drawing.SystemColors.ControlDark
        Me.rtbCard5B3.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.rtbCard5B3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rtbCard5B3.ForeColor = System.Drawing.SystemColors.Window
        Me.rtbCard5B3.Location = New System.Drawing.Point(207, 254)
        Me.rtbCard5B3.MaxLength = 2
        Me.rtbCard5B3.Multiline = False
        Me.rtbCard5B3.Name = "rtbCard5B3"
        Me.rtbCard5B3.ReadOnly = True
        Me.rtbCard5B3.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.rtbCard5B3.Size = New System.Drawing.Size(19, 19)
        Me.rtbCard5B3.TabIndex = 205
        Me.rtbCard5B3.TabStop = False
        Me.rtbCard5B3.Text = "08"
        Me.rtbCard5B3.WordWrap = False
        '
        'rtbCard5O2
        '
        Me.rtbCard5O2.BackColor = System.Drawing.SystemColors.ControlDark
        Me.rtbCard5O2.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.rtbCard5O2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rtbCard5O2.ForeColor = System.Drawing.SystemColors.Window
        Me.rtbCard5O2.Location = New System.Drawing.Point(279, 236)
        Me.rtbCard5O2.MaxLength = 2
        Me.rtbCard5O2.Multiline = False
        Me.rtbCard5O2.Name = "rtbCard5O2"
        Me.rtbCard5O2.ReadOnly = True
        Me.rtbCard5O2.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.rtbCard5O2.Size = New System.Drawing.Size(19, 19)
        Me.rtbCard5O2.TabIndex = 204
        Me.rtbCard5O2.TabStop = False
        Me.rtbCard5O2.Text = "66"
        Me.rtbCard5O2.WordWrap = False
        '
        'rtbCard5G2
        '
        Me.rtbCard5G2.BackColor = System.Drawing.SystemColors.ControlDark
        Me.rtbCard5G2.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.rtbCard5G2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rtbCard5G2.ForeColor = System.Drawing.SystemColors.Window
        Me.rtbCard5G2.Location = New System.Drawing.Point(261, 236)
        Me.rtbCard5G2.MaxLength = 2
        Me.rtbCard5G2.Multiline = False
        Me.rtbCard5G2.Name = "rtbCard5G2"
        Me.rtbCard5G2.ReadOnly = True
        Me.rtbCard5G2.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.rtbCard5G2.Size = New System.Drawing.Size(19, 19)
        Me.rtbCard5G2.TabIndex = 203
        Me.rtbCard5G2.TabStop = False
        Me.rtbCard5G2.Text = "47"
        Me.rtbCard5G2.WordWrap = False
        '
        'rtbCard5N2
        '
        Me.rtbCard5N2.BackColor = System.Drawing.SystemColors.ControlDark
        Me.rtbCard5N2.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.rtbCard5N2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rtbCard5N2.ForeColor = System.Drawing.SystemColors.Window
        Me.rtbCard5N2.Location = New System.Drawing.Point(243, 236)
        Me.rtbCard5N2.MaxLength = 2
        Me.rtbCard5N2.Multiline = False
        Me.rtbCard5N2.Name = "rtbCard5N2"
        Me.rtbCard5N2.ReadOnly = True
        Me.rtbCard5N2.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.rtbCard5N2.Size = New System.Drawing.Size(19, 19)
        Me.rtbCard5N2.TabIndex = 202
        Me.rtbCard5N2.TabStop = False
        Me.rtbCard5N2.Text = "38"
        Me.rtbCard5N2.WordWrap = False
        '
        'rtbCard5I2
        '
        Me.rtbCard5I2.BackColor = System.Drawing.SystemColors.ControlDark
        Me.rtbCard5I2.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.rtbCard5I2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rtbCard5I2.ForeColor = System.Drawing.SystemColors.Window
        Me.rtbCard5I2.Location = New System.Drawing.Point(225, 236)
        Me.rtbCard5I2.MaxLength = 2
        Me.rtbCard5I2.Multiline = False
        Me.rtbCard5I2.Name = "rtbCard5I2"
        Me.rtbCard5I2.ReadOnly = True
        Me.rtbCard5I2.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.rtbCard5I2.Size = New System.Drawing.Size(19, 19)
        Me.rtbCard5I2.TabIndex = 201
        Me.rtbCard5I2.TabStop = False
        Me.rtbCard5I2.Text = "27"
        Me.rtbCard5I2.WordWrap = False
        '
        'rtbCard5B2
        '
        Me.rtbCard5B2.BackColor = System.Drawing.SystemColors.ControlDark
        Me.rtbCard5B2.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.rtbCard5B2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rtbCard5B2.ForeColor = System.Drawing.SystemColors.Window
        Me.rtbCard5B2.Location = New System.Drawing.Point(207, 236)
        Me.rtbCard5B2.MaxLength = 2
        Me.rtbCard5B2.Multiline = False
        Me.rtbCard5B2.Name = "rtbCard5B2"
        Me.rtbCard5B2.ReadOnly = True
        Me.rtbCard5B2.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.rtbCard5B2.Size = New System.Drawing.Size(19, 19)
        Me.rtbCard5B2.TabIndex = 200
        Me.rtbCard5B2.TabStop = False
        Me.rtbCard5B2.Text = "03"
        Me.rtbCard5B2.WordWrap = False
        '
        'rtbCard5O1
        '
        Me.rtbCard5O1.BackColor = System.Drawing.SystemColors.ControlDark
        Me.rtbCard5O1.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.rtbCard5O1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rtbCard5O1.ForeColor = System.Drawing.SystemColors.Window
        Me.rtbCard5O1.Location = New System.Drawing.Point(279, 218)
        Me.rtbCard5O1.MaxLength = 2
        Me.rtbCard5O1.Multiline = False
        Me.rtbCard5O1.Name = "rtbCard5O1"
        Me.rtbCard5O1.ReadOnly = True
        Me.rtbCard5O1.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.rtbCard5O1.Size = New System.Drawing.Size(19, 19)
        Me.rtbCard5O1.TabIndex = 199
        Me.rtbCard5O1.TabStop = False
        Me.rtbCard5O1.Text = "71"
        Me.rtbCard5O1.WordWrap = False
        '
        'rtbCard5G1
        '
        Me.rtbCard5G1.BackColor = System.Drawing.SystemColors.ControlDark
        Me.rtbCard5G1.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.rtbCard5G1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rtbCard5G1.ForeColor = System.Drawing.SystemColors.Window
        Me.rtbCard5G1.Location = New System.Drawing.Point(261, 218)
        Me.rtbCard5G1.MaxLength = 2
        Me.rtbCard5G1.Multiline = False
        Me.rtbCard5G1.Name = "rtbCard5G1"
        Me.rtbCard5G1.ReadOnly = True
        Me.rtbCard5G1.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.rtbCard5G1.Size = New System.Drawing.Size(19, 19)
        Me.rtbCard5G1.TabIndex = 198
        Me.rtbCard5G1.TabStop = False
        Me.rtbCard5G1.Text = "57"
        Me.rtbCard5G1.WordWrap = False
        '
        'rtbCard5N1
        '
        Me.rtbCard5N1.BackColor = System.Drawing.SystemColors.ControlDark
        Me.rtbCard5N1.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.rtbCard5N1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rtbCard5N1.ForeColor = System.Drawing.SystemColors.Window
        Me.rtbCard5N1.Location = New System.Drawing.Point(243, 218)
        Me.rtbCard5N1.MaxLength = 2
        Me.rtbCard5N1.Multiline = False
        Me.rtbCard5N1.Name = "rtbCard5N1"
        Me.rtbCard5N1.ReadOnly = True
        Me.rtbCard5N1.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.rtbCard5N1.Size = New System.Drawing.Size(19, 19)
        Me.rtbCard5N1.TabIndex = 197
        Me.rtbCard5N1.TabStop = False
        Me.rtbCard5N1.Text = "40"
        Me.rtbCard5N1.WordWrap = False
        '
        'rtbCard5I1
        '
        Me.rtbCard5I1.BackColor = System.Drawing.SystemColors.ControlDark
        Me.rtbCard5I1.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.rtbCard5I1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rtbCard5I1.ForeColor = System.Drawing.SystemColors.Window
        Me.rtbCard5I1.Location = New System.Drawing.Point(225, 218)
        Me.rtbCard5I1.MaxLength = 2
        Me.rtbCard5I1.Multiline = False
        Me.rtbCard5I1.Name = "rtbCard5I1"
        Me.rtbCard5I1.ReadOnly = True
        Me.rtbCard5I1.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.rtbCard5I1.Size = New System.Drawing.Size(19, 19)
        Me.rtbCard5I1.TabIndex = 196
        Me.rtbCard5I1.TabStop = False
        Me.rtbCard5I1.Text = "16"
        Me.rtbCard5I1.WordWrap = False
        '
        'rtbCard5B1
        '
        Me.rtbCard5B1.BackColor = System.Drawing.SystemColors.ControlDark
        Me.rtbCard5B1.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.rtbCard5B1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rtbCard5B1.ForeColor = System.Drawing.SystemColors.Window
        Me.rtbCard5B1.Location = New System.Drawing.Point(207, 218)
        Me.rtbCard5B1.MaxLength = 2
        Me.rtbCard5B1.Multiline = False
        Me.rtbCard5B1.Name = "rtbCard5B1"
        Me.rtbCard5B1.ReadOnly = True
        Me.rtbCard5B1.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.rtbCard5B1.Size = New System.Drawing.Size(19, 19)
        Me.rtbCard5B1.TabIndex = 195
        Me.rtbCard5B1.TabStop = False
        Me.rtbCard5B1.Text = "11"
        Me.rtbCard5B1.WordWrap = False
        '
        'lblCard5B
        '
        Me.lblCard5B.AutoSize = True
        Me.lblCard5B.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCard5B.ForeColor = System.Drawing.Color.MediumSlateBlue
        Me.lblCard5B.Location = New System.Drawing.Point(209, 202)
        Me.lblCard5B.Name = "lblCard5B"
        Me.lblCard5B.Size = New System.Drawing.Size(15, 13)
        Me.lblCard5B.TabIndex = 194
        Me.lblCard5B.Text = "B"
        '
        'lblRegisterCard6
        '
        Me.lblRegisterCard6.AutoSize = True
        Me.lblRegisterCard6.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblRegisterCard6.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRegisterCard6.ForeColor = System.Drawing.SystemColors.Window
        Me.lblRegisterCard6.Location = New System.Drawing.Point(302, 312)
        Me.lblRegisterCard6.Name = "lblRegisterCard6"
        Me.lblRegisterCard6.Size = New System.Drawing.Size(92, 14)
        Me.lblRegisterCard6.TabIndex = 100
        Me.lblRegisterCard6.Text = "Register Card 6"
        '
        'lblCard6O
        '
        Me.lblCard6O.AutoSize = True
        Me.lblCard6O.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCard6O.ForeColor = System.Drawing.Color.MediumSlateBlue
        Me.lblCard6O.Location = New System.Drawing.Point(378, 202)
        Me.lblCard6O.Name = "lblCard6O"
        Me.lblCard6O.Size = New System.Drawing.Size(16, 13)
        Me.lblCard6O.TabIndex = 256
        Me.lblCard6O.Text = "O"
        '
        'lblCard6G
        '
        Me.lblCard6G.AutoSize = True
        Me.lblCard6G.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCard6G.ForeColor = System.Drawing.Color.MediumSlateBlue
        Me.lblCard6G.Location = New System.Drawing.Point(359, 202)
        Me.lblCard6G.Name = "lblCard6G"
        Me.lblCard6G.Size = New System.Drawing.Size(16, 13)
        Me.lblCard6G.TabIndex = 255
        Me.lblCard6G.Text = "G"
        '
        'lblCard6N
        '
        Me.lblCard6N.AutoSize = True
        Me.lblCard6N.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCard6N.ForeColor = System.Drawing.Color.MediumSlateBlue
        Me.lblCard6N.Location = New System.Drawing.Point(342, 202)
        Me.lblCard6N.Name = "lblCard6N"
        Me.lblCard6N.Size = New System.Drawing.Size(16, 13)
        Me.lblCard6N.TabIndex = 254
        Me.lblCard6N.Text = "N"
        '
        'lblCard6I
        '
        Me.lblCard6I.AutoSize = True
        Me.lblCard6I.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCard6I.ForeColor = System.Drawing.Color.MediumSlateBlue
        Me.lblCard6I.Location = New System.Drawing.Point(326, 202)
        Me.lblCard6I.Name = "lblCard6I"
        Me.lblCard6I.Size = New System.Drawing.Size(13, 13)
        Me.lblCard6I.TabIndex = 253
        Me.lblCard6I.Text = "I"
        '
        'Label44
        '
        Me.Label44.AutoSize = True
        Me.Label44.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label44.ForeColor = System.Drawing.Color.MediumSlateBlue
        Me.Label44.Location = New System.Drawing.Point(342, 200)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(0, 13)
        Me.Label44.TabIndex = 252
        '
        'rtbCard6O5
        '
        Me.rtbCard6O5.BackColor = System.Drawing.SystemColors.ControlDark
        Me.rtbCard6O5.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.rtbCard6O5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rtbCard6O5.ForeColor = System.Drawing.SystemColors.Window
        Me.rtbCard6O5.Location = New System.Drawing.Point(377, 290)
        Me.rtbCard6O5.MaxLength = 2
        Me.rtbCard6O5.Multiline = False
        Me.rtbCard6O5.Name = "rtbCard6O5"
        Me.rtbCard6O5.ReadOnly = True
        Me.rtbCard6O5.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.rtbCard6O5.Size = New System.Drawing.Size(19, 19)
        Me.rtbCard6O5.TabIndex = 251
        Me.rtbCard6O5.TabStop = False
        Me.rtbCard6O5.Text = "72"
        Me.rtbCard6O5.WordWrap = False
        '
        'rtbCard6G5
        '
        Me.rtbCard6G5.BackColor = System.Drawing.SystemColors.ControlDark
        Me.rtbCard6G5.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.rtbCard6G5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rtbCard6G5.ForeColor = System.Drawing.SystemColors.Window
        Me.rtbCard6G5.Location = New System.Drawing.Point(359, 290)
        Me.rtbCard6G5.MaxLength = 2
        Me.rtbCard6G5.Multiline = False
        Me.rtbCard6G5.Name = "rtbCard6G5"
        Me.rtbCard6G5.ReadOnly = True
        Me.rtbCard6G5.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.rtbCard6G5.Size = New System.Drawing.Size(19, 19)
        Me.rtbCard6G5.TabIndex = 250
        Me.rtbCard6G5.TabStop = False
        Me.rtbCard6G5.Text = "51"
        Me.rtbCard6G5.WordWrap = False
        '
        'rtbCard6N5
        '
        Me.rtbCard6N5.BackColor = System.Drawing.SystemColors.ControlDark
        Me.rtbCard6N5.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.rtbCard6N5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rtbCard6N5.ForeColor = System.Drawing.SystemColors.Window
        Me.rtbCard6N5.Location = New System.Drawing.Point(341, 290)
        Me.rtbCard6N5.MaxLength = 2
        Me.rtbCard6N5.Multiline = False
        Me.rtbCard6N5.Name = "rtbCard6N5"
        Me.rtbCard6N5.ReadOnly = True
        Me.rtbCard6N5.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.rtbCard6N5.Size = New System.Drawing.Size(19, 19)
        Me.rtbCard6N5.TabIndex = 249
        Me.rtbCard6N5.TabStop = False
        Me.rtbCard6N5.Text = "40"
        Me.rtbCard6N5.WordWrap = False
        '
        'rtbCard6I5
        '
        Me.rtbCard6I5.BackColor = System.Drawing.SystemColors.ControlDark
        Me.rtbCard6I5.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.rtbCard6I5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rtbCard6I5.ForeColor = System.Drawing.SystemColors.Window
        Me.rtbCard6I5.Location = New System.Drawing.Point(323, 290)
        Me.rtbCard6I5.MaxLength = 2
        Me.rtbCard6I5.Multiline = False
        Me.rtbCard6I5.Name = "rtbCard6I5"
        Me.rtbCard6I5.ReadOnly = True
        Me.rtbCard6I5.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.rtbCard6I5.Size = New System.Drawing.Size(19, 19)
        Me.rtbCard6I5.TabIndex = 248
        Me.rtbCard6I5.TabStop = False
        Me.rtbCard6I5.Text = "21"
        Me.rtbCard6I5.WordWrap = False
        '
        'rtbCard6B5
        '
        Me.rtbCard6B5.BackColor = System.Drawing.SystemColors.ControlDark
        Me.rtbCard6B5.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.rtbCard6B5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rtbCard6B5.ForeColor = System.Drawing.SystemColors.Window
        Me.rtbCard6B5.Location = New System.Drawing.Point(305, 290)
        Me.rtbCard6B5.MaxLength = 2
        Me.rtbCard6B5.Multiline = False
        Me.rtbCard6B5.Name = "rtbCard6B5"
        Me.rtbCard6B5.ReadOnly = True
        Me.rtbCard6B5.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.rtbCard6B5.Size = New System.Drawing.Size(19, 19)
        Me.rtbCard6B5.TabIndex = 247
        Me.rtbCard6B5.TabStop = False
        Me.rtbCard6B5.Text = "08"
        Me.rtbCard6B5.WordWrap = False
        '
        'rtbCard6O4
        '
        Me.rtbCard6O4.BackColor = System.Drawing.SystemColors.ControlDark
        Me.rtbCard6O4.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.rtbCard6O4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rtbCard6O4.ForeColor = System.Drawing.SystemColors.Window
        Me.rtbCard6O4.Location = New System.Drawing.Point(377, 272)
        Me.rtbCard6O4.MaxLength = 2
        Me.rtbCard6O4.Multiline = False
        Me.rtbCard6O4.Name = "rtbCard6O4"
        Me.rtbCard6O4.ReadOnly = True
        Me.rtbCard6O4.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.rtbCard6O4.Size = New System.Drawing.Size(19, 19)
        Me.rtbCard6O4.TabIndex = 246
        Me.rtbCard6O4.TabStop = False
        Me.rtbCard6O4.Text = "69"
        Me.rtbCard6O4.WordWrap = False
        '
        'rtbCard6G4
        '
        Me.rtbCard6G4.BackColor = System.Drawing.SystemColors.ControlDark
        Me.rtbCard6G4.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.rtbCard6G4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rtbCard6G4.ForeColor = System.Drawing.SystemColors.Window
        Me.rtbCard6G4.Location = New System.Drawing.Point(359, 272)
        Me.rtbCard6G4.MaxLength = 2
        Me.rtbCard6G4.Multiline = False
        Me.rtbCard6G4.Name = "rtbCard6G4"
        Me.rtbCard6G4.ReadOnly = True
        Me.rtbCard6G4.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.rtbCard6G4.Size = New System.Drawing.Size(19, 19)
        Me.rtbCard6G4.TabIndex = 245
        Me.rtbCard6G4.TabStop = False
        Me.rtbCard6G4.Text = "56"
        Me.rtbCard6G4.WordWrap = False
        '
        'rtbCard6N4
        '
        Me.rtbCard6N4.BackColor = System.Drawing.SystemColors.ControlDark
        Me.rtbCard6N4.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.rtbCard6N4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rtbCard6N4.ForeColor = System.Drawing.SystemColors.Window
        Me.rtbCard6N4.Location = New System.Drawing.Point(341, 272)
        Me.rtbCard6N4.MaxLength = 2
        Me.rtbCard6N4.Multiline = False
        Me.rtbCard6N4.Name = "rtbCard6N4"
        Me.rtbCard6N4.ReadOnly = True
        Me.rtbCard6N4.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.rtbCard6N4.Size = New System.Drawing.Size(19, 19)
        Me.rtbCard6N4.TabIndex = 244
        Me.rtbCard6N4.TabStop = False
        Me.rtbCard6N4.Text = "44"
        Me.rtbCard6N4.WordWrap = False
        '
        'rtbCard6I4
        '
        Me.rtbCard6I4.BackColor = System.Drawing.SystemColors.ControlDark
        Me.rtbCard6I4.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.rtbCard6I4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rtbCard6I4.ForeColor = System.Drawing.SystemColors.Window
        Me.rtbCard6I4.Location = New System.Drawing.Point(323, 272)
        Me.rtbCard6I4.MaxLength = 2
        Me.rtbCard6I4.Multiline = False
        Me.rtbCard6I4.Name = "rtbCard6I4"
        Me.rtbCard6I4.ReadOnly = True
        Me.rtbCard6I4.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.rtbCard6I4.Size = New System.Drawing.Size(19, 19)
        Me.rtbCard6I4.TabIndex = 243
        Me.rtbCard6I4.TabStop = False
        Me.rtbCard6I4.Text = "17"
        Me.rtbCard6I4.WordWrap = False
        '
        'rtbCard6B4
        '
        Me.rtbCard6B4.BackColor = System.Drawing.SystemColors.ControlDark
        Me.rtbCard6B4.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.rtbCard6B4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rtbCard6B4.ForeColor = System.Drawing.SystemColors.Window
        Me.rtbCard6B4.Location = New System.Drawing.Point(305, 272)
        Me.rtbCard6B4.MaxLength = 2
        Me.rtbCard6B4.Multiline = False
        Me.rtbCard6B4.Name = "rtbCard6B4"
        Me.rtbCard6B4.ReadOnly = True
        Me.rtbCard6B4.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.rtbCard6B4.Size = New System.Drawing.Size(19, 19)
        Me.rtbCard6B4.TabIndex = 242
        Me.rtbCard6B4.TabStop = False
        Me.rtbCard6B4.Text = "12"
        Me.rtbCard6B4.WordWrap = False
        '
        'rtbCard6O3
        '
        Me.rtbCard6O3.BackColor = System.Drawing.SystemColors.ControlDark
        Me.rtbCard6O3.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.rtbCard6O3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rtbCard6O3.ForeColor = System.Drawing.SystemColors.Window
        Me.rtbCard6O3.Location = New System.Drawing.Point(377, 254)
        Me.rtbCard6O3.MaxLength = 2
        Me.rtbCard6O3.Multiline = False
        Me.rtbCard6O3.Name = "rtbCard6O3"
        Me.rtbCard6O3.ReadOnly = True
        Me.rtbCard6O3.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.rtbCard6O3.Size = New System.Drawing.Size(19, 19)
        Me.rtbCard6O3.TabIndex = 241
        Me.rtbCard6O3.TabStop = False
        Me.rtbCard6O3.Text = "73"
        Me.rtbCard6O3.WordWrap = False
        '
        'rtbCard6G3
        '
        Me.rtbCard6G3.BackColor = System.Drawing.SystemColors.ControlDark
        Me.rtbCard6G3.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.rtbCard6G3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rtbCard6G3.ForeColor = System.Drawing.SystemColors.Window
        Me.rtbCard6G3.Location = New System.Drawing.Point(359, 254)
        Me.rtbCard6G3.MaxLength = 2
    End Sub
    End Class
