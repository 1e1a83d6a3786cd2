Partial Class Form1
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart7()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        '
        'rtbCard7G4
        '
        Me.rtbCard7G4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rtbCard7G4.ForeColor = System.Drawing.SystemColors.Window
        Me.rtbCard7G4.Location = New System.Drawing.Point(65, 411)
        Me.rtbCard7G4.MaxLength = 2
        Me.rtbCard7G4.Multiline = False
        Me.rtbCard7G4.Name = "rtbCard7G4"
        Me.rtbCard7G4.ReadOnly = True
        Me.rtbCard7G4.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.rtbCard7G4.Size = New System.Drawing.Size(19, 19)
        Me.rtbCard7G4.TabIndex = 277
        Me.rtbCard7G4.TabStop = False
        Me.rtbCard7G4.Text = "53"
        Me.rtbCard7G4.WordWrap = False
        '
        'rtbCard7N4
        '
        Me.rtbCard7N4.BackColor = System.Drawing.SystemColors.ControlDark
        Me.rtbCard7N4.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.rtbCard7N4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rtbCard7N4.ForeColor = System.Drawing.SystemColors.Window
        Me.rtbCard7N4.Location = New System.Drawing.Point(47, 411)
        Me.rtbCard7N4.MaxLength = 2
        Me.rtbCard7N4.Multiline = False
        Me.rtbCard7N4.Name = "rtbCard7N4"
        Me.rtbCard7N4.ReadOnly = True
        Me.rtbCard7N4.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.rtbCard7N4.Size = New System.Drawing.Size(19, 19)
        Me.rtbCard7N4.TabIndex = 276
        Me.rtbCard7N4.TabStop = False
        Me.rtbCard7N4.Text = "33"
        Me.rtbCard7N4.WordWrap = False
        '
        'rtbCard7I4
        '
        Me.rtbCard7I4.BackColor = System.Drawing.SystemColors.ControlDark
        Me.rtbCard7I4.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.rtbCard7I4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rtbCard7I4.ForeColor = System.Drawing.SystemColors.Window
        Me.rtbCard7I4.Location = New System.Drawing.Point(29, 411)
        Me.rtbCard7I4.MaxLength = 2
        Me.rtbCard7I4.Multiline = False
        Me.rtbCard7I4.Name = "rtbCard7I4"
        Me.rtbCard7I4.ReadOnly = True
        Me.rtbCard7I4.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.rtbCard7I4.Size = New System.Drawing.Size(19, 19)
        Me.rtbCard7I4.TabIndex = 275
        Me.rtbCard7I4.TabStop = False
        Me.rtbCard7I4.Text = "24"
        Me.rtbCard7I4.WordWrap = False
        '
        'rtbCard7B4
        '
        Me.rtbCard7B4.BackColor = System.Drawing.SystemColors.ControlDark
        Me.rtbCard7B4.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.rtbCard7B4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rtbCard7B4.ForeColor = System.Drawing.SystemColors.Window
        Me.rtbCard7B4.Location = New System.Drawing.Point(11, 411)
        Me.rtbCard7B4.MaxLength = 2
        Me.rtbCard7B4.Multiline = False
        Me.rtbCard7B4.Name = "rtbCard7B4"
        Me.rtbCard7B4.ReadOnly = True
        Me.rtbCard7B4.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.rtbCard7B4.Size = New System.Drawing.Size(19, 19)
        Me.rtbCard7B4.TabIndex = 274
        Me.rtbCard7B4.TabStop = False
        Me.rtbCard7B4.Text = "09"
        Me.rtbCard7B4.WordWrap = False
        '
        'rtbCard7O3
        '
        Me.rtbCard7O3.BackColor = System.Drawing.SystemColors.ControlDark
        Me.rtbCard7O3.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.rtbCard7O3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rtbCard7O3.ForeColor = System.Drawing.SystemColors.Window
        Me.rtbCard7O3.Location = New System.Drawing.Point(83, 393)
        Me.rtbCard7O3.MaxLength = 2
        Me.rtbCard7O3.Multiline = False
        Me.rtbCard7O3.Name = "rtbCard7O3"
        Me.rtbCard7O3.ReadOnly = True
        Me.rtbCard7O3.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.rtbCard7O3.Size = New System.Drawing.Size(19, 19)
        Me.rtbCard7O3.TabIndex = 273
        Me.rtbCard7O3.TabStop = False
        Me.rtbCard7O3.Text = "66"
        Me.rtbCard7O3.WordWrap = False
        '
        'rtbCard7G3
        '
        Me.rtbCard7G3.BackColor = System.Drawing.SystemColors.ControlDark
        Me.rtbCard7G3.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.rtbCard7G3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rtbCard7G3.ForeColor = System.Drawing.SystemColors.Window
        Me.rtbCard7G3.Location = New System.Drawing.Point(65, 393)
        Me.rtbCard7G3.MaxLength = 2
        Me.rtbCard7G3.Multiline = False
        Me.rtbCard7G3.Name = "rtbCard7G3"
        Me.rtbCard7G3.ReadOnly = True
        Me.rtbCard7G3.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.rtbCard7G3.Size = New System.Drawing.Size(19, 19)
        Me.rtbCard7G3.TabIndex = 272
        Me.rtbCard7G3.TabStop = False
        Me.rtbCard7G3.Text = "56"
        Me.rtbCard7G3.WordWrap = False
        '
        'rtbCard7N3
        '
        Me.rtbCard7N3.BackColor = System.Drawing.Color.Red
        Me.rtbCard7N3.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.rtbCard7N3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rtbCard7N3.ForeColor = System.Drawing.Color.Red
        Me.rtbCard7N3.Location = New System.Drawing.Point(47, 393)
        Me.rtbCard7N3.MaxLength = 2
        Me.rtbCard7N3.Multiline = False
        Me.rtbCard7N3.Name = "rtbCard7N3"
        Me.rtbCard7N3.ReadOnly = True
        Me.rtbCard7N3.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.rtbCard7N3.Size = New System.Drawing.Size(19, 19)
        Me.rtbCard7N3.TabIndex = 271
        Me.rtbCard7N3.TabStop = False
        Me.rtbCard7N3.Text = "99"
        Me.rtbCard7N3.WordWrap = False
        '
        'rtbCard7I3
        '
        Me.rtbCard7I3.BackColor = System.Drawing.SystemColors.ControlDark
        Me.rtbCard7I3.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.rtbCard7I3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rtbCard7I3.ForeColor = System.Drawing.SystemColors.Window
        Me.rtbCard7I3.Location = New System.Drawing.Point(29, 393)
        Me.rtbCard7I3.MaxLength = 2
        Me.rtbCard7I3.Multiline = False
        Me.rtbCard7I3.Name = "rtbCard7I3"
        Me.rtbCard7I3.ReadOnly = True
        Me.rtbCard7I3.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.rtbCard7I3.Size = New System.Drawing.Size(19, 19)
        Me.rtbCard7I3.TabIndex = 270
        Me.rtbCard7I3.TabStop = False
        Me.rtbCard7I3.Text = "17"
        Me.rtbCard7I3.WordWrap = False
        '
        'rtbCard7B3
        '
        Me.rtbCard7B3.BackColor = System.Drawing.SystemColors.ControlDark
        Me.rtbCard7B3.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.rtbCard7B3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rtbCard7B3.ForeColor = System.Drawing.SystemColors.Window
        Me.rtbCard7B3.Location = New System.Drawing.Point(11, 393)
        Me.rtbCard7B3.MaxLength = 2
        Me.rtbCard7B3.Multiline = False
        Me.rtbCard7B3.Name = "rtbCard7B3"
        Me.rtbCard7B3.ReadOnly = True
        Me.rtbCard7B3.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.rtbCard7B3.Size = New System.Drawing.Size(19, 19)
        Me.rtbCard7B3.TabIndex = 269
        Me.rtbCard7B3.TabStop = False
        Me.rtbCard7B3.Text = "15"
        Me.rtbCard7B3.WordWrap = False
        '
        'rtbCard7O2
        '
        Me.rtbCard7O2.BackColor = System.Drawing.SystemColors.ControlDark
        Me.rtbCard7O2.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.rtbCard7O2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rtbCard7O2.ForeColor = System.Drawing.SystemColors.Window
        Me.rtbCard7O2.Location = New System.Drawing.Point(83, 375)
        Me.rtbCard7O2.MaxLength = 2
        Me.rtbCard7O2.Multiline = False
        Me.rtbCard7O2.Name = "rtbCard7O2"
        Me.rtbCard7O2.ReadOnly = True
        Me.rtbCard7O2.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.rtbCard7O2.Size = New System.Drawing.Size(19, 19)
        Me.rtbCard7O2.TabIndex = 268
        Me.rtbCard7O2.TabStop = False
        Me.rtbCard7O2.Text = "75"
        Me.rtbCard7O2.WordWrap = False
        '
        'rtbCard7G2
        '
        Me.rtbCard7G2.BackColor = System.Drawing.SystemColors.ControlDark
        Me.rtbCard7G2.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.rtbCard7G2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rtbCard7G2.ForeColor = System.Drawing.SystemColors.Window
        Me.rtbCard7G2.Location = New System.Drawing.Point(65, 375)
        Me.rtbCard7G2.MaxLength = 2
        Me.rtbCard7G2.Multiline = False
        Me.rtbCard7G2.Name = "rtbCard7G2"
        Me.rtbCard7G2.ReadOnly = True
        Me.rtbCard7G2.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.rtbCard7G2.Size = New System.Drawing.Size(19, 19)
        Me.rtbCard7G2.TabIndex = 267
        Me.rtbCard7G2.TabStop = False
        Me.rtbCard7G2.Text = "52"
        Me.rtbCard7G2.WordWrap = False
        '
        'rtbCard7N2
        '
        Me.rtbCard7N2.BackColor = System.Drawing.SystemColors.ControlDark
        Me.rtbCard7N2.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.rtbCard7N2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rtbCard7N2.ForeColor = System.Drawing.SystemColors.Window
        Me.rtbCard7N2.Location = New System.Drawing.Point(47, 375)
        Me.rtbCard7N2.MaxLength = 2
        Me.rtbCard7N2.Multiline = False
        Me.rtbCard7N2.Name = "rtbCard7N2"
        Me.rtbCard7N2.ReadOnly = True
        Me.rtbCard7N2.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.rtbCard7N2.Size = New System.Drawing.Size(19, 19)
        Me.rtbCard7N2.TabIndex = 266
        Me.rtbCard7N2.TabStop = False
        Me.rtbCard7N2.Text = "44"
        Me.rtbCard7N2.WordWrap = False
        '
        'rtbCard7I2
        '
        Me.rtbCard7I2.BackColor = System.Drawing.SystemColors.ControlDark
        Me.rtbCard7I2.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.rtbCard7I2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rtbCard7I2.ForeColor = System.Drawing.SystemColors.Window
        Me.rtbCard7I2.Location = New System.Drawing.Point(29, 375)
        Me.rtbCard7I2.MaxLength = 2
        Me.rtbCard7I2.Multiline = False
        Me.rtbCard7I2.Name = "rtbCard7I2"
        Me.rtbCard7I2.ReadOnly = True
        Me.rtbCard7I2.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.rtbCard7I2.Size = New System.Drawing.Size(19, 19)
        Me.rtbCard7I2.TabIndex = 265
        Me.rtbCard7I2.TabStop = False
        Me.rtbCard7I2.Text = "27"
        Me.rtbCard7I2.WordWrap = False
        '
        'rtbCard7B2
        '
        Me.rtbCard7B2.BackColor = System.Drawing.SystemColors.ControlDark
        Me.rtbCard7B2.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.rtbCard7B2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rtbCard7B2.ForeColor = System.Drawing.SystemColors.Window
        Me.rtbCard7B2.Location = New System.Drawing.Point(11, 375)
        Me.rtbCard7B2.MaxLength = 2
        Me.rtbCard7B2.Multiline = False
        Me.rtbCard7B2.Name = "rtbCard7B2"
        Me.rtbCard7B2.ReadOnly = True
        Me.rtbCard7B2.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.rtbCard7B2.Size = New System.Drawing.Size(19, 19)
        Me.rtbCard7B2.TabIndex = 264
        Me.rtbCard7B2.TabStop = False
        Me.rtbCard7B2.Text = "07"
        Me.rtbCard7B2.WordWrap = False
        '
        'rtbCard7O1
        '
        Me.rtbCard7O1.BackColor = System.Drawing.SystemColors.ControlDark
        Me.rtbCard7O1.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.rtbCard7O1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rtbCard7O1.ForeColor = System.Drawing.SystemColors.Window
        Me.rtbCard7O1.Location = New System.Drawing.Point(83, 357)
        Me.rtbCard7O1.MaxLength = 2
        Me.rtbCard7O1.Multiline = False
        Me.rtbCard7O1.Name = "rtbCard7O1"
        Me.rtbCard7O1.ReadOnly = True
        Me.rtbCard7O1.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.rtbCard7O1.Size = New System.Drawing.Size(19, 19)
        Me.rtbCard7O1.TabIndex = 263
        Me.rtbCard7O1.TabStop = False
        Me.rtbCard7O1.Text = "72"
        Me.rtbCard7O1.WordWrap = False
        '
        'rtbCard7G1
        '
        Me.rtbCard7G1.BackColor = System.Drawing.SystemColors.ControlDark
        Me.rtbCard7G1.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.rtbCard7G1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rtbCard7G1.ForeColor = System.Drawing.SystemColors.Window
        Me.rtbCard7G1.Location = New System.Drawing.Point(65, 357)
        Me.rtbCard7G1.MaxLength = 2
        Me.rtbCard7G1.Multiline = False
        Me.rtbCard7G1.Name = "rtbCard7G1"
        Me.rtbCard7G1.ReadOnly = True
        Me.rtbCard7G1.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.rtbCard7G1.Size = New System.Drawing.Size(19, 19)
        Me.rtbCard7G1.TabIndex = 262
        Me.rtbCard7G1.TabStop = False
        Me.rtbCard7G1.Text = "58"
        Me.rtbCard7G1.WordWrap = False
        '
        'rtbCard7N1
        '
        Me.rtbCard7N1.BackColor = System.Drawing.SystemColors.ControlDark
        Me.rtbCard7N1.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.rtbCard7N1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rtbCard7N1.ForeColor = System.Drawing.SystemColors.Window
        Me.rtbCard7N1.Location = New System.Drawing.Point(47, 357)
        Me.rtbCard7N1.MaxLength = 2
        Me.rtbCard7N1.Multiline = False
        Me.rtbCard7N1.Name = "rtbCard7N1"
        Me.rtbCard7N1.ReadOnly = True
        Me.rtbCard7N1.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.rtbCard7N1.Size = New System.Drawing.Size(19, 19)
        Me.rtbCard7N1.TabIndex = 261
        Me.rtbCard7N1.TabStop = False
        Me.rtbCard7N1.Text = "36"
        Me.rtbCard7N1.WordWrap = False
        '
        'rtbCard7I1
        '
        Me.rtbCard7I1.BackColor = System.Drawing.SystemColors.ControlDark
        Me.rtbCard7I1.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.rtbCard7I1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rtbCard7I1.ForeColor = System.Drawing.SystemColors.Window
        Me.rtbCard7I1.Location = New System.Drawing.Point(29, 357)
        Me.rtbCard7I1.MaxLength = 2
        Me.rtbCard7I1.Multiline = False
        Me.rtbCard7I1.Name = "rtbCard7I1"
        Me.rtbCard7I1.ReadOnly = True
        Me.rtbCard7I1.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.rtbCard7I1.Size = New System.Drawing.Size(19, 19)
        Me.rtbCard7I1.TabIndex = 260
        Me.rtbCard7I1.TabStop = False
        Me.rtbCard7I1.Text = "30"
        Me.rtbCard7I1.WordWrap = False
        '
        'rtbCard7B1
        '
        Me.rtbCard7B1.BackColor = System.Drawing.SystemColors.ControlDark
        Me.rtbCard7B1.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.rtbCard7B1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rtbCard7B1.ForeColor = System.Drawing.SystemColors.Window
        Me.rtbCard7B1.Location = New System.Drawing.Point(11, 357)
        Me.rtbCard7B1.MaxLength = 2
        Me.rtbCard7B1.Multiline = False
        Me.rtbCard7B1.Name = "rtbCard7B1"
        Me.rtbCard7B1.ReadOnly = True
        Me.rtbCard7B1.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.rtbCard7B1.Size = New System.Drawing.Size(19, 19)
        Me.rtbCard7B1.TabIndex = 259
        Me.rtbCard7B1.TabStop = False
        Me.rtbCard7B1.Text = "14"
        Me.rtbCard7B1.WordWrap = False
        '
        'lblCard7B
        '
        Me.lblCard7B.AutoSize = True
        Me.lblCard7B.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCard7B.ForeColor = System.Drawing.Color.MediumSlateBlue
        Me.lblCard7B.Location = New System.Drawing.Point(WM_GETTEXT, 341)
        Me.lblCard7B.Name = "lblCard7B"
        Me.lblCard7B.Size = New System.Drawing.Size(15, WM_GETTEXT)
        Me.lblCard7B.TabIndex = 258
        Me.lblCard7B.Text = "B"
        '
        'lblLeft
        '
        Me.lblLeft.AutoSize = True
        Me.lblLeft.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLeft.ForeColor = System.Drawing.Color.Red
        Me.lblLeft.Location = New System.Drawing.Point(353, 154)
        Me.lblLeft.Name = "lblLeft"
        Me.lblLeft.Size = New System.Drawing.Size(48, WM_GETTEXTLENGTH)
        Me.lblLeft.TabIndex = 386
        Me.lblLeft.Text = "#'s Left"
        '
        'lblNumbersLeft
        '
        Me.lblNumbersLeft.BackColor = System.Drawing.SystemColors.Window
        Me.lblNumbersLeft.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblNumbersLeft.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNumbersLeft.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblNumbersLeft.Location = New System.Drawing.Point(370, 170)
        Me.lblNumbersLeft.Name = "lblNumbersLeft"
        Me.lblNumbersLeft.Size = New System.Drawing.Size(26, 16)
        Me.lblNumbersLeft.TabIndex = 388
        Me.lblNumbersLeft.Text = "75"
        Me.lblNumbersLeft.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'btnWTG
        '
        Me.btnWTG.ContextMenuStrip = Me.ContextMenuStrip2
        Me.btnWTG.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnWTG.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnWTG.Location = New System.Drawing.Point(341, 44)
        Me.btnWTG.Name = "btnWTG"
        Me.btnWTG.Size = New System.Drawing.Size(57, 25)
        Me.btnWTG.TabIndex = 92
        Me.btnWTG.Text = "WTG"
        Me.btnWTG.UseVisualStyleBackColor = True
        '
        'ContextMenuStrip2
        '
        Me.ContextMenuStrip2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.WTGDPWinnersToolStripMenuItem, Me.WTGWinnersToolStripMenuItem})
        Me.ContextMenuStrip2.Name = "ContextMenuStrip2"
        Me.ContextMenuStrip2.Size = New System.Drawing.Size(168, 48)
        '
        'WTGDPWinnersToolStripMenuItem
        '
        Me.WTGDPWinnersToolStripMenuItem.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.WTGDPWinnersToolStripMenuItem.Name = "WTGDPWinnersToolStripMenuItem"
        Me.WTGDPWinnersToolStripMenuItem.Size = New System.Drawing.Size(167, 22)
        Me.WTGDPWinnersToolStripMenuItem.Text = "WTG DP Winners"
        '
        'WTGWinnersToolStripMenuItem
        '
        Me.WTGWinnersToolStripMenuItem.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.WTGWinnersToolStripMenuItem.Name = "WTGWinnersToolStripMenuItem"
        Me.WTGWinnersToolStripMenuItem.Size = New System.Drawing.Size(167, 22)
        Me.WTGWinnersToolStripMenuItem.Text = "WTG Winners"
        '
        'btnGLE
        '
        Me.btnGLE.ContextMenuStrip = Me.ContextMenuStrip3
        Me.btnGLE.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnGLE.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnGLE.Location = New System.Drawing.Point(341, 86)
        Me.btnGLE.Name = "btnGLE"
        Me.btnGLE.Size = New System.Drawing.Size(57, 25)
        Me.btnGLE.TabIndex = 93
        Me.btnGLE.Text = "GLE"
        Me.btnGLE.UseVisualStyleBackColor = True
        '
        'ContextMenuStrip3
        '
        Me.ContextMenuStrip3.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.GLToolStripMenuItem, Me.TYToolStripMenuItem})
        Me.ContextMenuStrip3.Name = "ContextMenuStrip3"
        Me.ContextMenuStrip3.Size = New System.Drawing.Size(89, 48)
        '
        'GLToolStripMenuItem
        '
        Me.GLToolStripMenuItem.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GLToolStripMenuItem.Name = "GLToolStripMenuItem"
        Me.GLToolStripMenuItem.Size = New System.Drawing.Size(88, 22)
        Me.GLToolStripMenuItem.Text = "GL"
        '
        'TYToolStripMenuItem
        '
        Me.TYToolStripMenuItem.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TYToolStripMenuItem.Name = "TYToolStripMenuItem"
        Me.TYToolStripMenuItem.Size = New System.Drawing.Size(88, 22)
        Me.TYToolStripMenuItem.Text = "TY"
        '
        'btnTYHost
        '
        Me.btnTYHost.ContextMenuStrip = Me.ContextMenuStrip4
        Me.btnTYHost.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnTYHost.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnTYHost.Location = New System.Drawing.Point(341, 128)
        Me.btnTYHost.Name = "btnTYHost"
        Me.btnTYHost.Size = New System.Drawing.Size(57, 24)
        Me.btnTYHost.TabIndex = 94
        Me.btnTYHost.Text = "TY Host"
        Me.btnTYHost.UseVisualStyleBackColor = True
        '
        'ContextMenuStrip4
        '
        Me.ContextMenuStrip4.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AwwwwwToolStripMenuItem})
        Me.ContextMenuStrip4.Name = "ContextMenuStrip4"
        Me.ContextMenuStrip4.Size = New System.Drawing.Size(128, 26)
        '
        'AwwwwwToolStripMenuItem
        '
        Me.AwwwwwToolStripMenuItem.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AwwwwwToolStripMenuItem.Name = "AwwwwwToolStripMenuItem"
        Me.AwwwwwToolStripMenuItem.Size = New System.Drawing.Size(127, 22)
        Me.AwwwwwToolStripMenuItem.Text = "Awwwww"
        '
        'GroupBox_settings
        '
        Me.GroupBox_settings.Location = New System.Drawing.Point(-1, 198)
        Me.GroupBox_settings.Name = "GroupBox_settings"
        Me.GroupBox_settings.Size = New System.Drawing.Size(409, 136)
        Me.GroupBox_settings.TabIndex = 392
        Me.GroupBox_settings.Visible = False
        '
        'RichTextBox1
        '
        Me.RichTextBox1.Location = New System.Drawing.Point(420, 47)
        Me.RichTextBox1.Name = "RichTextBox1"
        Me.RichTextBox1.ReadOnly = True
        Me.RichTextBox1.Size = New System.Drawing.Size(100, 96)
        Me.RichTextBox1.TabIndex = 393
        Me.RichTextBox1.Text = ""
        Me.RichTextBox1.Visible = False
        '
        'NamesToChange
        '
        Me.NamesToChange.Location = New System.Drawing.Point(552, 43)
        Me.NamesToChange.Name = "NamesToChange"
        Me.NamesToChange.Size = New System.Drawing.Size(121, 97)
        Me.NamesToChange.TabIndex = 394
        Me.NamesToChange.UseCompatibleStateImageBehavior = False
        Me.NamesToChange.Visible = False
        '
        'NamesChanged
        '
        Me.NamesChanged.Location = New System.Drawing.Point(649, 48)
        Me.NamesChanged.Name = "NamesChanged"
        Me.NamesChanged.Size = New System.Drawing.Size(121, 97)
        Me.NamesChanged.TabIndex = 395
        Me.NamesChanged.UseCompatibleStateImageBehavior = False
        Me.NamesChanged.Visible = False
        '
        'Timer1
        '
        Me.Timer1.Interval = 600
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.Filter = "Bingo Card Set (*.bcs)|*.bcs"
        '
        'SaveFileDialog1
        '
        Me.SaveFileDialog1.Filter = "Bingo Card Set (*.bcs)|*.bcs"
        '
        'NotifyIcon1
        '
        Me.NotifyIcon1.ContextMenuStrip = Me.ContextMenuStrip1
        Me.NotifyIcon1.Icon = CType(resources.GetObject("NotifyIcon1.Icon"), System.Drawing.Icon)
        Me.NotifyIcon1.Text = "Bingo Card"
        Me.NotifyIcon1.Visible = True
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AboutBingoCardToolStripMenuItem1, Me.ToolStripSeparator4, Me.ExitToolStripMenuItem1})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(170, 54)
        '
        'AboutBingoCardToolStripMenuItem1
        '
        Me.AboutBingoCardToolStripMenuItem1.Name = "AboutBingoCardToolStripMenuItem1"
        Me.AboutBingoCardToolStripMenuItem1.Size = New System.Drawing.Size(169, 22)
        Me.AboutBingoCardToolStripMenuItem1.Text = "About Bingo Card"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(166, 6)
        '
        'ExitToolStripMenuItem1
        '
        Me.ExitToolStripMenuItem1.Name = "ExitToolStripMenuItem1"
        Me.ExitToolStripMenuItem1.Size = New System.Drawing.Size(169, 22)
        Me.ExitToolStripMenuItem1.Text = "Exit"
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Indigo
        Me.ClientSize = New System.Drawing.Size(407, 474)
        Me.Controls.Add(Me.NamesChanged)
        Me.Controls.Add(Me.NamesToChange)
        Me.Controls.Add(Me.RichTextBox1)
        Me.Controls.Add(Me.btnTYHost)
        Me.Controls.Add(Me.btnGLE)
        Me.Controls.Add(Me.btnWTG)
        Me.Controls.Add(Me.lblNumbersLeft)
        Me.Controls.Add(Me.lblLeft)
        Me.Controls.Add(Me.lblRegisterCard10)
        Me.Controls.Add(Me.lblCard10O)
        Me.Controls.Add(Me.lblCard10G)
        Me.Controls.Add(Me.lblCard10N)
        Me.Controls.Add(Me.lblCard10I)
        Me.Controls.Add(Me.Label51)
        Me.Controls.Add(Me.rtbCard10O5)
        Me.Controls.Add(Me.rtbCard10G5)
        Me.Controls.Add(Me.rtbCard10N5)
        Me.Controls.Add(Me.rtbCard10I5)
        Me.Controls.Add(Me.rtbCard10B5)
        Me.Controls.Add(Me.rtbCard10O4)
        Me.Controls.Add(Me.rtbCard10G4)
        Me.Controls.Add(Me.rtbCard10N4)
        Me.Controls.Add(Me.rtbCard10I4)
        Me.Controls.Add(Me.rtbCard10B4)
        Me.Controls.Add(Me.rtbCard10O3)
        Me.Controls.Add(Me.rtbCard10G3)
        Me.Controls.Add(Me.rtbCard10N3)
        Me.Controls.Add(Me.rtbCard10I3)
        Me.Controls.Add(Me.rtbCard10B3)
        Me.Controls.Add(Me.rtbCard10O2)
        Me.Controls.Add(Me.rtbCard10G2)
        Me.Controls.Add(Me.rtbCard10N2)
        Me.Controls.Add(Me.rtbCard10I2)
        Me.Controls.Add(Me.rtbCard10B2)
        Me.Controls.Add(Me.rtbCard10O1)
        Me.Controls.Add(Me.rtbCard10G1)
        Me.Controls.Add(Me.rtbCard10N1)
        Me.Controls.Add(Me.rtbCard10I1)
        Me.Controls.Add(Me.rtbCard10B1)
        Me.Controls.Add(Me.lblCard10B)
        Me.Controls.Add(Me.lblRegisterCard9)
        Me.Controls.Add(Me.lblCard9O)
        Me.Controls.Add(Me.lblCard9G)
        Me.Controls.Add(Me.lblCard9N)
        Me.Controls.Add(Me.lblCard9I)
        Me.Controls.Add(Me.Label58)
        Me.Controls.Add(Me.rtbCard9O5)
        Me.Controls.Add(Me.rtbCard9G5)
        Me.Controls.Add(Me.rtbCard9N5)
        Me.Controls.Add(Me.rtbCard9I5)
        Me.Controls.Add(Me.rtbCard9B5)
        Me.Controls.Add(Me.rtbCard9O4)
        Me.Controls.Add(Me.rtbCard9G4)
        Me.Controls.Add(Me.rtbCard9N4)
        Me.Controls.Add(Me.rtbCard9I4)
        Me.Controls.Add(Me.rtbCard9B4)
        Me.Controls.Add(Me.rtbCard9O3)
        Me.Controls.Add(Me.rtbCard9G3)
        Me.Controls.Add(Me.rtbCard9N3)
        Me.Controls.Add(Me.rtbCard9I3)
        Me.Controls.Add(Me.rtbCard9B3)
        Me.Controls.Add(Me.rtbCard9O2)
        Me.Controls.Add(Me.rtbCard9G2)
        Me.Controls.Add(Me.rtbCard9N2)
        Me.Controls.Add(Me.rtbCard9I2)
        Me.Controls.Add(Me.rtbCard9B2)
        Me.Controls.Add(Me.rtbCard9O1)
        Me.Controls.Add(Me.rtbCard9G1)
        Me.Controls.Add(Me.rtbCard9N1)
        Me.Controls.Add(Me.rtbCard9I1)
        Me.Controls.Add(Me.rtbCard9B1)
        Me.Controls.Add(Me.lblCard9B)
        Me.Controls.Add(Me.lblRegisterCard8)
        Me.Controls.Add(Me.lblCard8O)
        Me.Controls.Add(Me.lblCard8G)
        Me.Controls.Add(Me.lblCard8N)
        Me.Controls.Add(Me.lblCard8I)
        Me.Controls.Add(Me.Label65)
        Me.Controls.Add(Me.rtbCard8O5)
        Me.Controls.Add(Me.rtbCard8G5)
        Me.Controls.Add(Me.rtbCard8N5)
        Me.Controls.Add(Me.rtbCard8I5)
        Me.Controls.Add(Me.rtbCard8B5)
        Me.Controls.Add(Me.rtbCard8O4)
        Me.Controls.Add(Me.rtbCard8G4)
        Me.Controls.Add(Me.rtbCard8N4)
        Me.Controls.Add(Me.rtbCard8I4)
        Me.Controls.Add(Me.rtbCard8B4)
        Me.Controls.Add(Me.rtbCard8O3)
        Me.Controls.Add(Me.rtbCard8G3)
        Me.Controls.Add(Me.rtbCard8N3)
        Me.Controls.Add(Me.rtbCard8I3)
        Me.Controls.Add(Me.rtbCard8B3)
        Me.Controls.Add(Me.rtbCard8O2)
        Me.Controls.Add(Me.rtbCard8G2)
        Me.Controls.Add(Me.rtbCard8N2)
        Me.Controls.Add(Me.rtbCard8I2)
        Me.Controls.Add(Me.rtbCard8B2)
        Me.Controls.Add(Me.rtbCard8O1)
        Me.Controls.Add(Me.rtbCard8G1)
        Me.Controls.Add(Me.rtbCard8N1)
        Me.Controls.Add(Me.rtbCard8I1)
        Me.Controls.Add(Me.rtbCard8B1)
        Me.Controls.Add(Me.lblCard8B)
        Me.Controls.Add(Me.lblRegisterCard7)
        Me.Controls.Add(Me.lblCard7O)
        Me.Controls.Add(Me.lblCard7G)
        Me.Controls.Add(Me.lblCard7N)
        Me.Controls.Add(Me.lblCard7I)
        Me.Controls.Add(Me.Label72)
        Me.Controls.Add(Me.rtbCard7O5)
        Me.Controls.Add(Me.rtbCard7G5)
        Me.Controls.Add(Me.rtbCard7N5)
        Me.Controls.Add(Me.rtbCard7I5)
        Me.Controls.Add(Me.rtbCard7B5)
        Me.Controls.Add(Me.rtbCard7O4)
        Me.Controls.Add(Me.rtbCard7G4)
        Me.Controls.Add(Me.rtbCard7N4)
        Me.Controls.Add(Me.rtbCard7I4)
        Me.Controls.Add(Me.rtbCard7B4)
        Me.Controls.Add(Me.rtbCard7O3)
        Me.Controls.Add(Me.rtbCard7G3)
        Me.Controls.Add(Me.rtbCard7N3)
        Me.Controls.Add(Me.rtbCard7I3)
        Me.Controls.Add(Me.rtbCard7B3)
        Me.Controls.Add(Me.rtbCard7O2)
        Me.Controls.Add(Me.rtbCard7G2)
        Me.Controls.Add(Me.rtbCard7N2)
        Me.Controls.Add(Me.rtbCard7I2)
        Me.Controls.Add(Me.rtbCard7B2)
        Me.Controls.Add(Me.rtbCard7O1)
        Me.Controls.Add(Me.rtbCard7G1)
        Me.Controls.Add(Me.rtbCard7N1)
        Me.Controls.Add(Me.rtbCard7I1)
        Me.Controls.Add(Me.rtbCard7B1)
        Me.Controls.Add(Me.lblCard7B)
        Me.Controls.Add(Me.lblRegisterCard6)
        Me.Controls.Add(Me.lblCard6O)
        Me.Controls.Add(Me.lblCard6G)
        Me.Controls.Add(Me.lblCard6N)
        Me.Controls.Add(Me.lblCard6I)
        Me.Controls.Add(Me.Label44)
        Me.Controls.Add(Me.rtbCard6O5)
        Me.Controls.Add(Me.rtbCard6G5)
        Me.Controls.Add(Me.rtbCard6N5)
        Me.Controls.Add(Me.rtbCard6I5)
        Me.Controls.Add(Me.rtbCard6B5)
        Me.Controls.Add(Me.rtbCard6O4)
        Me.Controls.Add(Me.rtbCard6G4)
        Me.Controls.Add(Me.rtbCard6N4)
        Me.Controls.Add(Me.rtbCard6I4)
        Me.Controls.Add(Me.rtbCard6B4)
        Me.Controls.Add(Me.rtbCard6O3)
        Me.Controls.Add(Me.rtbCard6G3)
        Me.Controls.Add(Me.rtbCard6N3)
        Me.Controls.Add(Me.rtbCard6I3)
        Me.Controls.Add(Me.rtbCard6B3)
        Me.Controls.Add(Me.rtbCard6O2)
        Me.Controls.Add(Me.rtbCard6G2)
        Me.Controls.Add(Me.rtbCard6N2)
        Me.Controls.Add(Me.rtbCard6I2)
        Me.Controls.Add(Me.rtbCard6B2)
        Me.Controls.Add(Me.rtbCard6O1)
        Me.Controls.Add(Me.rtbCard6G1)
        Me.Controls.Add(Me.rtbCard6N1)
        Me.Controls.Add(Me.rtbCard6I1)
        Me.Controls.Add(Me.rtbCard6B1)
        Me.Controls.Add(Me.lblCard6B)
        Me.Controls.Add(Me.lblRegisterCard5)
        Me.Controls.Add(Me.lblCard5O)
        Me.Controls.Add(Me.lblCard5G)
        Me.Controls.Add(Me.lblCard5N)
        Me.Controls.Add(Me.lblCard5I)
        Me.Controls.Add(Me.Label37)
        Me.Controls.Add(Me.rtbCard5O5)
        Me.Controls.Add(Me.rtbCard5G5)
        Me.Controls.Add(Me.rtbCard5N5)
        Me.Controls.Add(Me.rtbCard5I5)
        Me.Controls.Add(Me.rtbCard5B5)
        Me.Controls.Add(Me.rtbCard5O4)
        Me.Controls.Add(Me.rtbCard5G4)
        Me.Controls.Add(Me.rtbCard5N4)
        Me.Controls.Add(Me.rtbCard5I4)
        Me.Controls.Add(Me.rtbCard5B4)
        Me.Controls.Add(Me.rtbCard5O3)
        Me.Controls.Add(Me.rtbCard5G3)
        Me.Controls.Add(Me.rtbCard5N3)
        Me.Controls.Add(Me.rtbCard5I3)
        Me.Controls.Add(Me.rtbCard5B3)
        Me.Controls.Add(Me.rtbCard5O2)
        Me.Controls.Add(Me.rtbCard5G2)
        Me.Controls.Add(Me.rtbCard5N2)
        Me.Controls.Add(Me.rtbCard5I2)
        Me.Controls.Add(Me.rtbCard5B2)
        Me.Controls.Add(Me.rtbCard5O1)
        Me.Controls.Add(Me.rtbCard5G1)
        Me.Controls.Add(Me.rtbCard5N1)
        Me.Controls.Add(Me.rtbCard5I1)
        Me.Controls.Add(Me.rtbCard5B1)
        Me.Controls.Add(Me.lblCard5B)
        Me.Controls.Add(Me.lblRegisterCard4)
        Me.Controls.Add(Me.lblCard4O)
        Me.Controls.Add(Me.lblCard4G)
        Me.Controls.Add(Me.lblCard4N)
        Me.Controls.Add(Me.lblCard4I)
        Me.Controls.Add(Me.Label30)
        Me.Controls.Add(Me.rtbCard4O5)
        Me.Controls.Add(Me.rtbCard4G5)
        Me.Controls.Add(Me.rtbCard4N5)
        Me.Controls.Add(Me.rtbCard4I5)
        Me.Controls.Add(Me.rtbCard4B5)
        Me.Controls.Add(Me.rtbCard4O4)
        Me.Controls.Add(Me.rtbCard4G4)
        Me.Controls.Add(Me.rtbCard4N4)
        Me.Controls.Add(Me.rtbCard4I4)
        Me.Controls.Add(Me.rtbCard4B4)
        Me.Controls.Add(Me.rtbCard4O3)
        Me.Controls.Add(Me.rtbCard4G3)
        Me.Controls.Add(Me.rtbCard4N3)
        Me.Controls.Add(Me.rtbCard4I3)
        Me.Controls.Add(Me.rtbCard4B3)
        Me.Controls.Add(Me.rtbCard4O2)
        Me.Controls.Add(Me.rtbCard4G2)
        Me.Controls.Add(Me.rtbCard4N2)
        Me.Controls.Add(Me.rtbCard4I2)
        Me.Controls.Add(Me.rtbCard4B2)
        Me.Controls.Add(Me.rtbCard4O1)
        Me.Controls.Add(Me.rtbCard4G1)
        Me.Controls.Add(Me.rtbCard4N1)
        Me.Controls.Add(Me.rtbCard4I1)
        Me.Controls.Add(Me.rtbCard4B1)
        Me.Controls.Add(Me.lblCard4B)
        Me.Controls.Add(Me.lblRegisterCard3)
        Me.Controls.Add(Me.lblCard3O)
        Me.Controls.Add(Me.lblCard3G)
        Me.Controls.Add(Me.lblCard3N)
        Me.Controls.Add(Me.lblCard3I)
        Me.Controls.Add(Me.Label23)
        Me.Controls.Add(Me.rtbCard3O5)
        Me.Controls.Add(Me.rtbCard3G5)
        Me.Controls.Add(Me.rtbCard3N5)
        Me.Controls.Add(Me.rtbCard3I5)
        Me.Controls.Add(Me.rtbCard3B5)
        Me.Controls.Add(Me.rtbCard3O4)
        Me.Controls.Add(Me.rtbCard3G4)
        Me.Controls.Add(Me.rtbCard3N4)
        Me.Controls.Add(Me.rtbCard3I4)
        Me.Controls.Add(Me.rtbCard3B4)
        Me.Controls.Add(Me.rtbCard3O3)
        Me.Controls.Add(Me.rtbCard3G3)
        Me.Controls.Add(Me.rtbCard3N3)
        Me.Controls.Add(Me.rtbCard3I3)
        Me.Controls.Add(Me.rtbCard3B3)
        Me.Controls.Add(Me.rtbCard3O2)
        Me.Controls.Add(Me.rtbCard3G2)
        Me.Controls.Add(Me.rtbCard3N2)
        Me.Controls.Add(Me.rtbCard3I2)
        Me.Controls.Add(Me.rtbCard3B2)
        Me.Controls.Add(Me.rtbCard3O1)
        Me.Controls.Add(Me.rtbCard3G1)
        Me.Controls.Add(Me.rtbCard3N1)
        Me.Controls.Add(Me.rtbCard3I1)
        Me.Controls.Add(Me.rtbCard3B1)
        Me.Controls.Add(Me.lblCard3B)
        Me.Controls.Add(Me.lblHost)
        Me.Controls.Add(Me.RichTextBox2)
        Me.Controls.Add(Me.btnActivateAutoMark)
        Me.Controls.Add(Me.ComboBoxJackpotGame)
        Me.Controls.Add(Me.lblJackpotGame)
        Me.Controls.Add(Me.lblBingoGame)
        Me.Controls.Add(Me.ComboBoxBingoGame)
        Me.Controls.Add(Me.lblRegisterCard2)
        Me.Controls.Add(Me.lblCard2O)
        Me.Controls.Add(Me.lblCard2G)
        Me.Controls.Add(Me.lblCard2N)
        Me.Controls.Add(Me.lblCard2I)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.rtbCard2O5)
        Me.Controls.Add(Me.rtbCard2G5)
        Me.Controls.Add(Me.rtbCard2N5)
        Me.Controls.Add(Me.rtbCard2I5)
        Me.Controls.Add(Me.rtbCard2B5)
        Me.Controls.Add(Me.rtbCard2O4)
        Me.Controls.Add(Me.rtbCard2G4)
        Me.Controls.Add(Me.rtbCard2N4)
        Me.Controls.Add(Me.rtbCard2I4)
        Me.Controls.Add(Me.rtbCard2B4)
        Me.Controls.Add(Me.rtbCard2O3)
        Me.Controls.Add(Me.rtbCard2G3)
        Me.Controls.Add(Me.rtbCard2N3)
        Me.Controls.Add(Me.rtbCard2I3)
        Me.Controls.Add(Me.rtbCard2B3)
        Me.Controls.Add(Me.rtbCard2O2)
        Me.Controls.Add(Me.rtbCard2G2)
        Me.Controls.Add(Me.rtbCard2N2)
        Me.Controls.Add(Me.rtbCard2I2)
        Me.Controls.Add(Me.rtbCard2B2)
        Me.Controls.Add(Me.rtbCard2O1)
        Me.Controls.Add(Me.rtbCard2G1)
        Me.Controls.Add(Me.rtbCard2N1)
        Me.Controls.Add(Me.rtbCard2I1)
        Me.Controls.Add(Me.rtbCard2B1)
        Me.Controls.Add(Me.lblCard2B)
        Me.Controls.Add(Me.btnJackpot)
        Me.Controls.Add(Me.btnBingo)
        Me.Controls.Add(Me.lblRegisterCard1)
        Me.Controls.Add(Me.lblCard1O)
        Me.Controls.Add(Me.lblCard1G)
        Me.Controls.Add(Me.lblCard1N)
        Me.Controls.Add(Me.lblCard1I)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.rtbCard1O5)
        Me.Controls.Add(Me.rtbCard1G5)
        Me.Controls.Add(Me.rtbCard1N5)
        Me.Controls.Add(Me.rtbCard1I5)
        Me.Controls.Add(Me.rtbCard1B5)
        Me.Controls.Add(Me.rtbCard1O4)
        Me.Controls.Add(Me.rtbCard1G4)
        Me.Controls.Add(Me.rtbCard1N4)
        Me.Controls.Add(Me.rtbCard1I4)
        Me.Controls.Add(Me.rtbCard1B4)
        Me.Controls.Add(Me.rtbCard1O3)
        Me.Controls.Add(Me.rtbCard1G3)
        Me.Controls.Add(Me.rtbCard1N3)
        Me.Controls.Add(Me.rtbCard1I3)
        Me.Controls.Add(Me.rtbCard1B3)
        Me.Controls.Add(Me.rtbCard1O2)
        Me.Controls.Add(Me.rtbCard1G2)
        Me.Controls.Add(Me.rtbCard1N2)
        Me.Controls.Add(Me.rtbCard1I2)
        Me.Controls.Add(Me.rtbCard1B2)
        Me.Controls.Add(Me.rtbCard1O1)
        Me.Controls.Add(Me.rtbCard1G1)
        Me.Controls.Add(Me.rtbCard1N1)
        Me.Controls.Add(Me.rtbCard1I1)
        Me.Controls.Add(Me.rtbCard1B1)
        Me.Controls.Add(Me.lblCard1B)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Controls.Add(Me.GroupBox_settings)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.MaximizeBox = False
        Me.Name = "Form1"
        Me.Text = "Bingo Card v1.0"
        Me.TopMost = True
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.ContextMenuStrip2.ResumeLayout(False)
        Me.ContextMenuStrip3.ResumeLayout(False)
        Me.ContextMenuStrip4.ResumeLayout(False)
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
