Partial Public Class Form1
    Inherits System.Windows.Forms.Form

#Region "Windows Form Designer generated code "
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart6()
        '
        'rtbCard9I4
        '
        Me.rtbCard9I4.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.rtbCard9I4.Size = New System.Drawing.Size(19, 19)
        Me.rtbCard9I4.TabIndex = 339
        Me.rtbCard9I4.TabStop = False
        Me.rtbCard9I4.Text = "30"
        Me.rtbCard9I4.WordWrap = False
        '
        'rtbCard9B4
        '
        Me.rtbCard9B4.BackColor = System.Drawing.SystemColors.ControlDark
        Me.rtbCard9B4.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.rtbCard9B4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rtbCard9B4.ForeColor = System.Drawing.SystemColors.Window
        Me.rtbCard9B4.Location = New System.Drawing.Point(207, 411)
        Me.rtbCard9B4.MaxLength = 2
        Me.rtbCard9B4.Multiline = False
        Me.rtbCard9B4.Name = "rtbCard9B4"
        Me.rtbCard9B4.ReadOnly = True
        Me.rtbCard9B4.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.rtbCard9B4.Size = New System.Drawing.Size(19, 19)
        Me.rtbCard9B4.TabIndex = 338
        Me.rtbCard9B4.TabStop = False
        Me.rtbCard9B4.Text = "11"
        Me.rtbCard9B4.WordWrap = False
        '
        'rtbCard9O3
        '
        Me.rtbCard9O3.BackColor = System.Drawing.SystemColors.ControlDark
        Me.rtbCard9O3.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.rtbCard9O3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rtbCard9O3.ForeColor = System.Drawing.SystemColors.Window
        Me.rtbCard9O3.Location = New System.Drawing.Point(279, 393)
        Me.rtbCard9O3.MaxLength = 2
        Me.rtbCard9O3.Multiline = False
        Me.rtbCard9O3.Name = "rtbCard9O3"
        Me.rtbCard9O3.ReadOnly = True
        Me.rtbCard9O3.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.rtbCard9O3.Size = New System.Drawing.Size(19, 19)
        Me.rtbCard9O3.TabIndex = 337
        Me.rtbCard9O3.TabStop = False
        Me.rtbCard9O3.Text = "61"
        Me.rtbCard9O3.WordWrap = False
        '
        'rtbCard9G3
        '
        Me.rtbCard9G3.BackColor = System.Drawing.SystemColors.ControlDark
        Me.rtbCard9G3.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.rtbCard9G3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rtbCard9G3.ForeColor = System.Drawing.SystemColors.Window
        Me.rtbCard9G3.Location = New System.Drawing.Point(261, 393)
        Me.rtbCard9G3.MaxLength = 2
        Me.rtbCard9G3.Multiline = False
        Me.rtbCard9G3.Name = "rtbCard9G3"
        Me.rtbCard9G3.ReadOnly = True
        Me.rtbCard9G3.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.rtbCard9G3.Size = New System.Drawing.Size(19, 19)
        Me.rtbCard9G3.TabIndex = 336
        Me.rtbCard9G3.TabStop = False
        Me.rtbCard9G3.Text = "52"
        Me.rtbCard9G3.WordWrap = False
        '
        'rtbCard9N3
        '
        Me.rtbCard9N3.BackColor = System.Drawing.Color.Red
        Me.rtbCard9N3.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.rtbCard9N3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rtbCard9N3.ForeColor = System.Drawing.Color.Red
        Me.rtbCard9N3.Location = New System.Drawing.Point(243, 393)
        Me.rtbCard9N3.MaxLength = 2
        Me.rtbCard9N3.Multiline = False
        Me.rtbCard9N3.Name = "rtbCard9N3"
        Me.rtbCard9N3.ReadOnly = True
        Me.rtbCard9N3.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.rtbCard9N3.Size = New System.Drawing.Size(19, 19)
        Me.rtbCard9N3.TabIndex = 335
        Me.rtbCard9N3.TabStop = False
        Me.rtbCard9N3.Text = "99"
        Me.rtbCard9N3.WordWrap = False
        '
        'rtbCard9I3
        '
        Me.rtbCard9I3.BackColor = System.Drawing.SystemColors.ControlDark
        Me.rtbCard9I3.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.rtbCard9I3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rtbCard9I3.ForeColor = System.Drawing.SystemColors.Window
        Me.rtbCard9I3.Location = New System.Drawing.Point(225, 393)
        Me.rtbCard9I3.MaxLength = 2
        Me.rtbCard9I3.Multiline = False
        Me.rtbCard9I3.Name = "rtbCard9I3"
        Me.rtbCard9I3.ReadOnly = True
        Me.rtbCard9I3.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.rtbCard9I3.Size = New System.Drawing.Size(19, 19)
        Me.rtbCard9I3.TabIndex = 334
        Me.rtbCard9I3.TabStop = False
        Me.rtbCard9I3.Text = "23"
        Me.rtbCard9I3.WordWrap = False
        '
        'rtbCard9B3
        '
        Me.rtbCard9B3.BackColor = System.Drawing.SystemColors.ControlDark
        Me.rtbCard9B3.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.rtbCard9B3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rtbCard9B3.ForeColor = System.Drawing.SystemColors.Window
        Me.rtbCard9B3.Location = New System.Drawing.Point(207, 393)
        Me.rtbCard9B3.MaxLength = 2
        Me.rtbCard9B3.Multiline = False
        Me.rtbCard9B3.Name = "rtbCard9B3"
        Me.rtbCard9B3.ReadOnly = True
        Me.rtbCard9B3.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.rtbCard9B3.Size = New System.Drawing.Size(19, 19)
        Me.rtbCard9B3.TabIndex = 333
        Me.rtbCard9B3.TabStop = False
        Me.rtbCard9B3.Text = "12"
        Me.rtbCard9B3.WordWrap = False
        '
        'rtbCard9O2
        '
        Me.rtbCard9O2.BackColor = System.Drawing.SystemColors.ControlDark
        Me.rtbCard9O2.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.rtbCard9O2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rtbCard9O2.ForeColor = System.Drawing.SystemColors.Window
        Me.rtbCard9O2.Location = New System.Drawing.Point(279, 375)
        Me.rtbCard9O2.MaxLength = 2
        Me.rtbCard9O2.Multiline = False
        Me.rtbCard9O2.Name = "rtbCard9O2"
        Me.rtbCard9O2.ReadOnly = True
        Me.rtbCard9O2.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.rtbCard9O2.Size = New System.Drawing.Size(19, 19)
        Me.rtbCard9O2.TabIndex = 332
        Me.rtbCard9O2.TabStop = False
        Me.rtbCard9O2.Text = "67"
        Me.rtbCard9O2.WordWrap = False
        '
        'rtbCard9G2
        '
        Me.rtbCard9G2.BackColor = System.Drawing.SystemColors.ControlDark
        Me.rtbCard9G2.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.rtbCard9G2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rtbCard9G2.ForeColor = System.Drawing.SystemColors.Window
        Me.rtbCard9G2.Location = New System.Drawing.Point(261, 375)
        Me.rtbCard9G2.MaxLength = 2
        Me.rtbCard9G2.Multiline = False
        Me.rtbCard9G2.Name = "rtbCard9G2"
        Me.rtbCard9G2.ReadOnly = True
        Me.rtbCard9G2.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.rtbCard9G2.Size = New System.Drawing.Size(19, 19)
        Me.rtbCard9G2.TabIndex = 331
        Me.rtbCard9G2.TabStop = False
        Me.rtbCard9G2.Text = "49"
        Me.rtbCard9G2.WordWrap = False
        '
        'rtbCard9N2
        '
        Me.rtbCard9N2.BackColor = System.Drawing.SystemColors.ControlDark
        Me.rtbCard9N2.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.rtbCard9N2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rtbCard9N2.ForeColor = System.Drawing.SystemColors.Window
        Me.rtbCard9N2.Location = New System.Drawing.Point(243, 375)
        Me.rtbCard9N2.MaxLength = 2
        Me.rtbCard9N2.Multiline = False
        Me.rtbCard9N2.Name = "rtbCard9N2"
        Me.rtbCard9N2.ReadOnly = True
        Me.rtbCard9N2.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.rtbCard9N2.Size = New System.Drawing.Size(19, 19)
        Me.rtbCard9N2.TabIndex = 330
        Me.rtbCard9N2.TabStop = False
        Me.rtbCard9N2.Text = "38"
        Me.rtbCard9N2.WordWrap = False
        '
        'rtbCard9I2
        '
        Me.rtbCard9I2.BackColor = System.Drawing.SystemColors.ControlDark
        Me.rtbCard9I2.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.rtbCard9I2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rtbCard9I2.ForeColor = System.Drawing.SystemColors.Window
        Me.rtbCard9I2.Location = New System.Drawing.Point(225, 375)
        Me.rtbCard9I2.MaxLength = 2
        Me.rtbCard9I2.Multiline = False
        Me.rtbCard9I2.Name = "rtbCard9I2"
        Me.rtbCard9I2.ReadOnly = True
        Me.rtbCard9I2.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.rtbCard9I2.Size = New System.Drawing.Size(19, 19)
        Me.rtbCard9I2.TabIndex = 329
        Me.rtbCard9I2.TabStop = False
        Me.rtbCard9I2.Text = "17"
        Me.rtbCard9I2.WordWrap = False
        '
        'rtbCard9B2
        '
        Me.rtbCard9B2.BackColor = System.Drawing.SystemColors.ControlDark
        Me.rtbCard9B2.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.rtbCard9B2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rtbCard9B2.ForeColor = System.Drawing.SystemColors.Window
        Me.rtbCard9B2.Location = New System.Drawing.Point(207, 375)
        Me.rtbCard9B2.MaxLength = 2
        Me.rtbCard9B2.Multiline = False
        Me.rtbCard9B2.Name = "rtbCard9B2"
        Me.rtbCard9B2.ReadOnly = True
        Me.rtbCard9B2.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.rtbCard9B2.Size = New System.Drawing.Size(19, 19)
        Me.rtbCard9B2.TabIndex = 328
        Me.rtbCard9B2.TabStop = False
        Me.rtbCard9B2.Text = "14"
        Me.rtbCard9B2.WordWrap = False
        '
        'rtbCard9O1
        '
        Me.rtbCard9O1.BackColor = System.Drawing.SystemColors.ControlDark
        Me.rtbCard9O1.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.rtbCard9O1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rtbCard9O1.ForeColor = System.Drawing.SystemColors.Window
        Me.rtbCard9O1.Location = New System.Drawing.Point(279, 357)
        Me.rtbCard9O1.MaxLength = 2
        Me.rtbCard9O1.Multiline = False
        Me.rtbCard9O1.Name = "rtbCard9O1"
        Me.rtbCard9O1.ReadOnly = True
        Me.rtbCard9O1.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.rtbCard9O1.Size = New System.Drawing.Size(19, 19)
        Me.rtbCard9O1.TabIndex = 327
        Me.rtbCard9O1.TabStop = False
        Me.rtbCard9O1.Text = "74"
        Me.rtbCard9O1.WordWrap = False
        '
        'rtbCard9G1
        '
        Me.rtbCard9G1.BackColor = System.Drawing.SystemColors.ControlDark
        Me.rtbCard9G1.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.rtbCard9G1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rtbCard9G1.ForeColor = System.Drawing.SystemColors.Window
        Me.rtbCard9G1.Location = New System.Drawing.Point(261, 357)
        Me.rtbCard9G1.MaxLength = 2
        Me.rtbCard9G1.Multiline = False
        Me.rtbCard9G1.Name = "rtbCard9G1"
        Me.rtbCard9G1.ReadOnly = True
        Me.rtbCard9G1.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.rtbCard9G1.Size = New System.Drawing.Size(19, 19)
        Me.rtbCard9G1.TabIndex = 326
        Me.rtbCard9G1.TabStop = False
        Me.rtbCard9G1.Text = "53"
        Me.rtbCard9G1.WordWrap = False
        '
        'rtbCard9N1
        '
        Me.rtbCard9N1.BackColor = System.Drawing.SystemColors.ControlDark
        Me.rtbCard9N1.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.rtbCard9N1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rtbCard9N1.ForeColor = System.Drawing.SystemColors.Window
        Me.rtbCard9N1.Location = New System.Drawing.Point(243, 357)
        Me.rtbCard9N1.MaxLength = 2
        Me.rtbCard9N1.Multiline = False
        Me.rtbCard9N1.Name = "rtbCard9N1"
        Me.rtbCard9N1.ReadOnly = True
        Me.rtbCard9N1.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.rtbCard9N1.Size = New System.Drawing.Size(19, 19)
        Me.rtbCard9N1.TabIndex = 325
        Me.rtbCard9N1.TabStop = False
        Me.rtbCard9N1.Text = "36"
        Me.rtbCard9N1.WordWrap = False
        '
        'rtbCard9I1
        '
        Me.rtbCard9I1.BackColor = System.Drawing.SystemColors.ControlDark
        Me.rtbCard9I1.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.rtbCard9I1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rtbCard9I1.ForeColor = System.Drawing.SystemColors.Window
        Me.rtbCard9I1.Location = New System.Drawing.Point(225, 357)
        Me.rtbCard9I1.MaxLength = 2
        Me.rtbCard9I1.Multiline = False
        Me.rtbCard9I1.Name = "rtbCard9I1"
        Me.rtbCard9I1.ReadOnly = True
        Me.rtbCard9I1.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.rtbCard9I1.Size = New System.Drawing.Size(19, 19)
        Me.rtbCard9I1.TabIndex = 324
        Me.rtbCard9I1.TabStop = False
        Me.rtbCard9I1.Text = "18"
        Me.rtbCard9I1.WordWrap = False
        '
        'rtbCard9B1
        '
        Me.rtbCard9B1.BackColor = System.Drawing.SystemColors.ControlDark
        Me.rtbCard9B1.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.rtbCard9B1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rtbCard9B1.ForeColor = System.Drawing.SystemColors.Window
        Me.rtbCard9B1.Location = New System.Drawing.Point(207, 357)
        Me.rtbCard9B1.MaxLength = 2
        Me.rtbCard9B1.Multiline = False
        Me.rtbCard9B1.Name = "rtbCard9B1"
        Me.rtbCard9B1.ReadOnly = True
        Me.rtbCard9B1.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.rtbCard9B1.Size = New System.Drawing.Size(19, 19)
        Me.rtbCard9B1.TabIndex = 323
        Me.rtbCard9B1.TabStop = False
        Me.rtbCard9B1.Text = "03"
        Me.rtbCard9B1.WordWrap = False
        '
        'lblCard9B
        '
        Me.lblCard9B.AutoSize = True
        Me.lblCard9B.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCard9B.ForeColor = System.Drawing.Color.MediumSlateBlue
        Me.lblCard9B.Location = New System.Drawing.Point(209, 341)
        Me.lblCard9B.Name = "lblCard9B"
        Me.lblCard9B.Size = New System.Drawing.Size(15, 13)
        Me.lblCard9B.TabIndex = 322
        Me.lblCard9B.Text = "B"
        '
        'lblRegisterCard8
        '
        Me.lblRegisterCard8.AutoSize = True
        Me.lblRegisterCard8.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblRegisterCard8.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRegisterCard8.ForeColor = System.Drawing.SystemColors.Window
        Me.lblRegisterCard8.Location = New System.Drawing.Point(106, 451)
        Me.lblRegisterCard8.Name = "lblRegisterCard8"
        Me.lblRegisterCard8.Size = New System.Drawing.Size(92, 14)
        Me.lblRegisterCard8.TabIndex = 102
        Me.lblRegisterCard8.Text = "Register Card 8"
        '
        'lblCard8O
        '
        Me.lblCard8O.AutoSize = True
        Me.lblCard8O.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCard8O.ForeColor = System.Drawing.Color.MediumSlateBlue
        Me.lblCard8O.Location = New System.Drawing.Point(182, 341)
        Me.lblCard8O.Name = "lblCard8O"
        Me.lblCard8O.Size = New System.Drawing.Size(16, 13)
        Me.lblCard8O.TabIndex = 320
        Me.lblCard8O.Text = "O"
        '
        'lblCard8G
        '
        Me.lblCard8G.AutoSize = True
        Me.lblCard8G.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCard8G.ForeColor = System.Drawing.Color.MediumSlateBlue
        Me.lblCard8G.Location = New System.Drawing.Point(163, 341)
        Me.lblCard8G.Name = "lblCard8G"
        Me.lblCard8G.Size = New System.Drawing.Size(16, 13)
        Me.lblCard8G.TabIndex = 319
        Me.lblCard8G.Text = "G"
        '
        'lblCard8N
        '
        Me.lblCard8N.AutoSize = True
        Me.lblCard8N.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCard8N.ForeColor = System.Drawing.Color.MediumSlateBlue
        Me.lblCard8N.Location = New System.Drawing.Point(146, 341)
        Me.lblCard8N.Name = "lblCard8N"
        Me.lblCard8N.Size = New System.Drawing.Size(16, 13)
        Me.lblCard8N.TabIndex = 318
        Me.lblCard8N.Text = "N"
        '
        'lblCard8I
        '
        Me.lblCard8I.AutoSize = True
        Me.lblCard8I.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCard8I.ForeColor = System.Drawing.Color.MediumSlateBlue
        Me.lblCard8I.Location = New System.Drawing.Point(130, 341)
        Me.lblCard8I.Name = "lblCard8I"
        Me.lblCard8I.Size = New System.Drawing.Size(13, 13)
        Me.lblCard8I.TabIndex = 317
        Me.lblCard8I.Text = "I"
        '
        'Label65
        '
        Me.Label65.AutoSize = True
        Me.Label65.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label65.ForeColor = System.Drawing.Color.MediumSlateBlue
        Me.Label65.Location = New System.Drawing.Point(146, 339)
        Me.Label65.Name = "Label65"
        Me.Label65.Size = New System.Drawing.Size(0, 13)
        Me.Label65.TabIndex = 316
        '
        'rtbCard8O5
        '
        Me.rtbCard8O5.BackColor = System.Drawing.SystemColors.ControlDark
        Me.rtbCard8O5.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.rtbCard8O5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rtbCard8O5.ForeColor = System.Drawing.SystemColors.Window
        Me.rtbCard8O5.Location = New System.Drawing.Point(181, 429)
        Me.rtbCard8O5.MaxLength = 2
        Me.rtbCard8O5.Multiline = False
        Me.rtbCard8O5.Name = "rtbCard8O5"
        Me.rtbCard8O5.ReadOnly = True
        Me.rtbCard8O5.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.rtbCard8O5.Size = New System.Drawing.Size(19, 19)
        Me.rtbCard8O5.TabIndex = 315
        Me.rtbCard8O5.TabStop = False
        Me.rtbCard8O5.Text = "67"
        Me.rtbCard8O5.WordWrap = False
        '
        'rtbCard8G5
        '
        Me.rtbCard8G5.BackColor = System.Drawing.SystemColors.ControlDark
        Me.rtbCard8G5.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.rtbCard8G5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rtbCard8G5.ForeColor = System.Drawing.SystemColors.Window
        Me.rtbCard8G5.Location = New System.Drawing.Point(163, 429)
        Me.rtbCard8G5.MaxLength = 2
        Me.rtbCard8G5.Multiline = False
        Me.rtbCard8G5.Name = "rtbCard8G5"
        Me.rtbCard8G5.ReadOnly = True
        Me.rtbCard8G5.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.rtbCard8G5.Size = New System.Drawing.Size(19, 19)
        Me.rtbCard8G5.TabIndex = 314
        Me.rtbCard8G5.TabStop = False
        Me.rtbCard8G5.Text = "58"
        Me.rtbCard8G5.WordWrap = False
        '
        'rtbCard8N5
        '
        Me.rtbCard8N5.BackColor = System.Drawing.SystemColors.ControlDark
        Me.rtbCard8N5.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.rtbCard8N5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rtbCard8N5.ForeColor = System.Drawing.SystemColors.Window
        Me.rtbCard8N5.Location = New System.Drawing.Point(145, 429)
        Me.rtbCard8N5.MaxLength = 2
        Me.rtbCard8N5.Multiline = False
        Me.rtbCard8N5.Name = "rtbCard8N5"
        Me.rtbCard8N5.ReadOnly = True
        Me.rtbCard8N5.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.rtbCard8N5.Size = New System.Drawing.Size(19, 19)
        Me.rtbCard8N5.TabIndex = 313
        Me.rtbCard8N5.TabStop = False
        Me.rtbCard8N5.Text = "31"
        Me.rtbCard8N5.WordWrap = False
        '
        'rtbCard8I5
        '
        Me.rtbCard8I5.BackColor = System.Drawing.SystemColors.ControlDark
        Me.rtbCard8I5.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.rtbCard8I5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rtbCard8I5.ForeColor = System.Drawing.SystemColors.Window
        Me.rtbCard8I5.Location = New System.Drawing.Point(127, 429)
        Me.rtbCard8I5.MaxLength = 2
        Me.rtbCard8I5.Multiline = False
        Me.rtbCard8I5.Name = "rtbCard8I5"
        Me.rtbCard8I5.ReadOnly = True
        Me.rtbCard8I5.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.rtbCard8I5.Size = New System.Drawing.Size(19, 19)
        Me.rtbCard8I5.TabIndex = 312
        Me.rtbCard8I5.TabStop = False
        Me.rtbCard8I5.Text = "24"
        Me.rtbCard8I5.WordWrap = False
        '
        'rtbCard8B5
        '
        Me.rtbCard8B5.BackColor = System.Drawing.SystemColors.ControlDark
        Me.rtbCard8B5.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.rtbCard8B5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rtbCard8B5.ForeColor = System.Drawing.SystemColors.Window
        Me.rtbCard8B5.Location = New System.Drawing.Point(109, 429)
        Me.rtbCard8B5.MaxLength = 2
        Me.rtbCard8B5.Multiline = False
        Me.rtbCard8B5.Name = "rtbCard8B5"
        Me.rtbCard8B5.ReadOnly = True
        Me.rtbCard8B5.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.rtbCard8B5.Size = New System.Drawing.Size(19, 19)
        Me.rtbCard8B5.TabIndex = 311
        Me.rtbCard8B5.TabStop = False
        Me.rtbCard8B5.Text = "06"
        Me.rtbCard8B5.WordWrap = False
        '
        'rtbCard8O4
        '
        Me.rtbCard8O4.BackColor = System.Drawing.SystemColors.ControlDark
        Me.rtbCard8O4.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.rtbCard8O4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rtbCard8O4.ForeColor = System.Drawing.SystemColors.Window
        Me.rtbCard8O4.Location = New System.Drawing.Point(181, 411)
        Me.rtbCard8O4.MaxLength = 2
        Me.rtbCard8O4.Multiline = False
        Me.rtbCard8O4.Name = "rtbCard8O4"
        Me.rtbCard8O4.ReadOnly = True
        Me.rtbCard8O4.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.rtbCard8O4.Size = New System.Drawing.Size(19, 19)
        Me.rtbCard8O4.TabIndex = 310
        Me.rtbCard8O4.TabStop = False
        Me.rtbCard8O4.Text = "70"
        Me.rtbCard8O4.WordWrap = False
        '
        'rtbCard8G4
        '
        Me.rtbCard8G4.BackColor = System.Drawing.SystemColors.ControlDark
        Me.rtbCard8G4.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.rtbCard8G4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rtbCard8G4.ForeColor = System.Drawing.SystemColors.Window
        Me.rtbCard8G4.Location = New System.Drawing.Point(163, 411)
        Me.rtbCard8G4.MaxLength = 2
        Me.rtbCard8G4.Multiline = False
        Me.rtbCard8G4.Name = "rtbCard8G4"
        Me.rtbCard8G4.ReadOnly = True
        Me.rtbCard8G4.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.rtbCard8G4.Size = New System.Drawing.Size(19, 19)
        Me.rtbCard8G4.TabIndex = 309
        Me.rtbCard8G4.TabStop = False
        Me.rtbCard8G4.Text = "57"
        Me.rtbCard8G4.WordWrap = False
        '
        'rtbCard8N4
        '
        Me.rtbCard8N4.BackColor = System.Drawing.SystemColors.ControlDark
        Me.rtbCard8N4.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.rtbCard8N4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rtbCard8N4.ForeColor = System.Drawing.SystemColors.Window
        Me.rtbCard8N4.Location = New System.Drawing.Point(145, 411)
        Me.rtbCard8N4.MaxLength = 2
        Me.rtbCard8N4.Multiline = False
        Me.rtbCard8N4.Name = "rtbCard8N4"
        Me.rtbCard8N4.ReadOnly = True
        Me.rtbCard8N4.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.rtbCard8N4.Size = New System.Drawing.Size(19, 19)
        Me.rtbCard8N4.TabIndex = 308
        Me.rtbCard8N4.TabStop = False
        Me.rtbCard8N4.Text = "42"
        Me.rtbCard8N4.WordWrap = False
        '
        'rtbCard8I4
        '
        Me.rtbCard8I4.BackColor = System.Drawing.SystemColors.ControlDark
        Me.rtbCard8I4.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.rtbCard8I4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rtbCard8I4.ForeColor = System.Drawing.SystemColors.Window
        Me.rtbCard8I4.Location = New System.Drawing.Point(127, 411)
        Me.rtbCard8I4.MaxLength = 2
        Me.rtbCard8I4.Multiline = False
        Me.rtbCard8I4.Name = "rtbCard8I4"
        Me.rtbCard8I4.ReadOnly = True
        Me.rtbCard8I4.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.rtbCard8I4.Size = New System.Drawing.Size(19, 19)
        Me.rtbCard8I4.TabIndex = 307
        Me.rtbCard8I4.TabStop = False
        Me.rtbCard8I4.Text = "20"
        Me.rtbCard8I4.WordWrap = False
        '
        'rtbCard8B4
        '
        Me.rtbCard8B4.BackColor = System.Drawing.SystemColors.ControlDark
        Me.rtbCard8B4.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.rtbCard8B4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rtbCard8B4.ForeColor = System.Drawing.SystemColors.Window
        Me.rtbCard8B4.Location = New System.Drawing.Point(109, 411)
        Me.rtbCard8B4.MaxLength = 2
        Me.rtbCard8B4.Multiline = False
        Me.rtbCard8B4.Name = "rtbCard8B4"
        Me.rtbCard8B4.ReadOnly = True
        Me.rtbCard8B4.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.rtbCard8B4.Size = New System.Drawing.Size(19, 19)
        Me.rtbCard8B4.TabIndex = 306
        Me.rtbCard8B4.TabStop = False
        Me.rtbCard8B4.Text = "12"
        Me.rtbCard8B4.WordWrap = False
        '
        'rtbCard8O3
        '
        Me.rtbCard8O3.BackColor = System.Drawing.SystemColors.ControlDark
        Me.rtbCard8O3.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.rtbCard8O3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rtbCard8O3.ForeColor = System.Drawing.SystemColors.Window
        Me.rtbCard8O3.Location = New System.Drawing.Point(181, 393)
        Me.rtbCard8O3.MaxLength = 2
        Me.rtbCard8O3.Multiline = False
        Me.rtbCard8O3.Name = "rtbCard8O3"
        Me.rtbCard8O3.ReadOnly = True
        Me.rtbCard8O3.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.rtbCard8O3.Size = New System.Drawing.Size(19, 19)
        Me.rtbCard8O3.TabIndex = 305
        Me.rtbCard8O3.TabStop = False
        Me.rtbCard8O3.Text = "61"
        Me.rtbCard8O3.WordWrap = False
        '
        'rtbCard8G3
        '
        Me.rtbCard8G3.BackColor = System.Drawing.SystemColors.ControlDark
        Me.rtbCard8G3.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.rtbCard8G3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rtbCard8G3.ForeColor = System.Drawing.SystemColors.Window
        Me.rtbCard8G3.Location = New System.Drawing.Point(163, 393)
        Me.rtbCard8G3.MaxLength = 2
        Me.rtbCard8G3.Multiline = False
        Me.rtbCard8G3.Name = "rtbCard8G3"
        Me.rtbCard8G3.ReadOnly = True
        Me.rtbCard8G3.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.rtbCard8G3.Size = New System.Drawing.Size(19, 19)
        Me.rtbCard8G3.TabIndex = 304
        Me.rtbCard8G3.TabStop = False
        Me.rtbCard8G3.Text = "60"
        Me.rtbCard8G3.WordWrap = False
        '
        'rtbCard8N3
        '
        Me.rtbCard8N3.BackColor = System.Drawing.Color.Red
        Me.rtbCard8N3.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.rtbCard8N3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rtbCard8N3.ForeColor = System.Drawing.Color.Red
        Me.rtbCard8N3.Location = New System.Drawing.Point(145, 393)
        Me.rtbCard8N3.MaxLength = 2
        Me.rtbCard8N3.Multiline = False
        Me.rtbCard8N3.Name = "rtbCard8N3"
        Me.rtbCard8N3.ReadOnly = True
        Me.rtbCard8N3.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.rtbCard8N3.Size = New System.Drawing.Size(19, 19)
        Me.rtbCard8N3.TabIndex = 303
        Me.rtbCard8N3.TabStop = False
        Me.rtbCard8N3.Text = "99"
        Me.rtbCard8N3.WordWrap = False
        '
        'rtbCard8I3
        '
        Me.rtbCard8I3.BackColor = System.Drawing.SystemColors.ControlDark
        Me.rtbCard8I3.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.rtbCard8I3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rtbCard8I3.ForeColor = System.Drawing.SystemColors.Window
        Me.rtbCard8I3.Location = New System.Drawing.Point(127, 393)
        Me.rtbCard8I3.MaxLength = 2
        Me.rtbCard8I3.Multiline = False
        Me.rtbCard8I3.Name = "rtbCard8I3"
        Me.rtbCard8I3.ReadOnly = True
        Me.rtbCard8I3.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.rtbCard8I3.Size = New System.Drawing.Size(19, 19)
        Me.rtbCard8I3.TabIndex = 302
        Me.rtbCard8I3.TabStop = False
        Me.rtbCard8I3.Text = "23"
        Me.rtbCard8I3.WordWrap = False
        '
        'rtbCard8B3
        '
        Me.rtbCard8B3.BackColor = System.Drawing.SystemColors.ControlDark
        Me.rtbCard8B3.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.rtbCard8B3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rtbCard8B3.ForeColor = System.Drawing.SystemColors.Window
        Me.rtbCard8B3.Location = New System.Drawing.Point(109, 393)
        Me.rtbCard8B3.MaxLength = 2
        Me.rtbCard8B3.Multiline = False
        Me.rtbCard8B3.Name = "rtbCard8B3"
        Me.rtbCard8B3.ReadOnly = True
        Me.rtbCard8B3.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.rtbCard8B3.Size = New System.Drawing.Size(19, 19)
        Me.rtbCard8B3.TabIndex = 301
        Me.rtbCard8B3.TabStop = False
        Me.rtbCard8B3.Text = "14"
        Me.rtbCard8B3.WordWrap = False
        '
        'rtbCard8O2
        '
        Me.rtbCard8O2.BackColor = System.Drawing.SystemColors.ControlDark
        Me.rtbCard8O2.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.rtbCard8O2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rtbCard8O2.ForeColor = System.Drawing.SystemColors.Window
        Me.rtbCard8O2.Location = New System.Drawing.Point(181, 375)
        Me.rtbCard8O2.MaxLength = 2
        Me.rtbCard8O2.Multiline = False
        Me.rtbCard8O2.Name = "rtbCard8O2"
        Me.rtbCard8O2.ReadOnly = True
        Me.rtbCard8O2.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.rtbCard8O2.Size = New System.Drawing.Size(19, 19)
        Me.rtbCard8O2.TabIndex = 300
        Me.rtbCard8O2.TabStop = False
        Me.rtbCard8O2.Text = "69"
        Me.rtbCard8O2.WordWrap = False
        '
        'rtbCard8G2
        '
        Me.rtbCard8G2.BackColor = System.Drawing.SystemColors.ControlDark
        Me.rtbCard8G2.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.rtbCard8G2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rtbCard8G2.ForeColor = System.Drawing.SystemColors.Window
        Me.rtbCard8G2.Location = New System.Drawing.Point(163, 375)
        Me.rtbCard8G2.MaxLength = 2
        Me.rtbCard8G2.Multiline = False
        Me.rtbCard8G2.Name = "rtbCard8G2"
        Me.rtbCard8G2.ReadOnly = True
        Me.rtbCard8G2.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.rtbCard8G2.Size = New System.Drawing.Size(19, 19)
        Me.rtbCard8G2.TabIndex = 299
        Me.rtbCard8G2.TabStop = False
        Me.rtbCard8G2.Text = "50"
        Me.rtbCard8G2.WordWrap = False
        '
        'rtbCard8N2
        '
        Me.rtbCard8N2.BackColor = System.Drawing.SystemColors.ControlDark
        Me.rtbCard8N2.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.rtbCard8N2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rtbCard8N2.ForeColor = System.Drawing.SystemColors.Window
        Me.rtbCard8N2.Location = New System.Drawing.Point(145, 375)
        Me.rtbCard8N2.MaxLength = 2
        Me.rtbCard8N2.Multiline = False
        Me.rtbCard8N2.Name = "rtbCard8N2"
        Me.rtbCard8N2.ReadOnly = True
        Me.rtbCard8N2.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.rtbCard8N2.Size = New System.Drawing.Size(19, 19)
        Me.rtbCard8N2.TabIndex = 298
        Me.rtbCard8N2.TabStop = False
        Me.rtbCard8N2.Text = "43"
        Me.rtbCard8N2.WordWrap = False
        '
        'rtbCard8I2
        '
        Me.rtbCard8I2.BackColor = System.Drawing.SystemColors.ControlDark
        Me.rtbCard8I2.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.rtbCard8I2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rtbCard8I2.ForeColor = System.Drawing.SystemColors.Window
        Me.rtbCard8I2.Location = New System.Drawing.Point(127, 375)
        Me.rtbCard8I2.MaxLength = 2
        Me.rtbCard8I2.Multiline = False
        Me.rtbCard8I2.Name = "rtbCard8I2"
        Me.rtbCard8I2.ReadOnly = True
        Me.rtbCard8I2.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.rtbCard8I2.Size = New System.Drawing.Size(19, 19)
        Me.rtbCard8I2.TabIndex = 297
        Me.rtbCard8I2.TabStop = False
        Me.rtbCard8I2.Text = "19"
        Me.rtbCard8I2.WordWrap = False
        '
        'rtbCard8B2
        '
        Me.rtbCard8B2.BackColor = System.Drawing.SystemColors.ControlDark
        Me.rtbCard8B2.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.rtbCard8B2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rtbCard8B2.ForeColor = System.Drawing.SystemColors.Window
        Me.rtbCard8B2.Location = New System.Drawing.Point(109, 375)
        Me.rtbCard8B2.MaxLength = 2
        Me.rtbCard8B2.Multiline = False
        Me.rtbCard8B2.Name = "rtbCard8B2"
        Me.rtbCard8B2.ReadOnly = True
        Me.rtbCard8B2.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.rtbCard8B2.Size = New System.Drawing.Size(19, 19)
        Me.rtbCard8B2.TabIndex = 296
        Me.rtbCard8B2.TabStop = False
        Me.rtbCard8B2.Text = "11"
        Me.rtbCard8B2.WordWrap = False
        '
        'rtbCard8O1
        '
        Me.rtbCard8O1.BackColor = System.Drawing.SystemColors.ControlDark
        Me.rtbCard8O1.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.rtbCard8O1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rtbCard8O1.ForeColor = System.Drawing.SystemColors.Window
        Me.rtbCard8O1.Location = New System.Drawing.Point(181, 357)
        Me.rtbCard8O1.MaxLength = 2
        Me.rtbCard8O1.Multiline = False
        Me.rtbCard8O1.Name = "rtbCard8O1"
        Me.rtbCard8O1.ReadOnly = True
        Me.rtbCard8O1.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.rtbCard8O1.Size = New System.Drawing.Size(19, 19)
        Me.rtbCard8O1.TabIndex = 295
        Me.rtbCard8O1.TabStop = False
        Me.rtbCard8O1.Text = "71"
        Me.rtbCard8O1.WordWrap = False
        '
        'rtbCard8G1
        '
        Me.rtbCard8G1.BackColor = System.Drawing.SystemColors.ControlDark
        Me.rtbCard8G1.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.rtbCard8G1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rtbCard8G1.ForeColor = System.Drawing.SystemColors.Window
        Me.rtbCard8G1.Location = New System.Drawing.Point(163, 357)
        Me.rtbCard8G1.MaxLength = 2
        Me.rtbCard8G1.Multiline = False
        Me.rtbCard8G1.Name = "rtbCard8G1"
        Me.rtbCard8G1.ReadOnly = True
        Me.rtbCard8G1.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.rtbCard8G1.Size = New System.Drawing.Size(19, 19)
        Me.rtbCard8G1.TabIndex = 294
        Me.rtbCard8G1.TabStop = False
        Me.rtbCard8G1.Text = "53"
        Me.rtbCard8G1.WordWrap = False
        '
        'rtbCard8N1
        '
        Me.rtbCard8N1.BackColor = System.Drawing.SystemColors.ControlDark
        Me.rtbCard8N1.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.rtbCard8N1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rtbCard8N1.ForeColor = System.Drawing.SystemColors.Window
        Me.rtbCard8N1.Location = New System.Drawing.Point(145, 357)
        Me.rtbCard8N1.MaxLength = 2
        Me.rtbCard8N1.Multiline = False
        Me.rtbCard8N1.Name = "rtbCard8N1"
        Me.rtbCard8N1.ReadOnly = True
        Me.rtbCard8N1.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.rtbCard8N1.Size = New System.Drawing.Size(19, 19)
        Me.rtbCard8N1.TabIndex = 293
        Me.rtbCard8N1.TabStop = False
        Me.rtbCard8N1.Text = "41"
        Me.rtbCard8N1.WordWrap = False
        '
        'rtbCard8I1
        '
        Me.rtbCard8I1.BackColor = System.Drawing.SystemColors.ControlDark
        Me.rtbCard8I1.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.rtbCard8I1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rtbCard8I1.ForeColor = System.Drawing.SystemColors.Window
        Me.rtbCard8I1.Location = New System.Drawing.Point(127, 357)
        Me.rtbCard8I1.MaxLength = 2
        Me.rtbCard8I1.Multiline = False
        Me.rtbCard8I1.Name = "rtbCard8I1"
        Me.rtbCard8I1.ReadOnly = True
        Me.rtbCard8I1.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.rtbCard8I1.Size = New System.Drawing.Size(19, 19)
        Me.rtbCard8I1.TabIndex = 292
        Me.rtbCard8I1.TabStop = False
        Me.rtbCard8I1.Text = "29"
        Me.rtbCard8I1.WordWrap = False
        '
        'rtbCard8B1
        '
        Me.rtbCard8B1.BackColor = System.Drawing.SystemColors.ControlDark
        Me.rtbCard8B1.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.rtbCard8B1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rtbCard8B1.ForeColor = System.Drawing.SystemColors.Window
        Me.rtbCard8B1.Location = New System.Drawing.Point(109, 357)
        Me.rtbCard8B1.MaxLength = 2
        Me.rtbCard8B1.Multiline = False
        Me.rtbCard8B1.Name = "rtbCard8B1"
        Me.rtbCard8B1.ReadOnly = True
        Me.rtbCard8B1.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.rtbCard8B1.Size = New System.Drawing.Size(19, 19)
        Me.rtbCard8B1.TabIndex = 291
        Me.rtbCard8B1.TabStop = False
        Me.rtbCard8B1.Text = "13"
        Me.rtbCard8B1.WordWrap = False
        '
        'lblCard8B
        '
        Me.lblCard8B.AutoSize = True
        Me.lblCard8B.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCard8B.ForeColor = System.Drawing.Color.MediumSlateBlue
        Me.lblCard8B.Location = New System.Drawing.Point(111, 341)
        Me.lblCard8B.Name = "lblCard8B"
        Me.lblCard8B.Size = New System.Drawing.Size(15, 13)
        Me.lblCard8B.TabIndex = 290
        Me.lblCard8B.Text = "B"
        '
        'lblRegisterCard7
        '
        Me.lblRegisterCard7.AutoSize = True
        Me.lblRegisterCard7.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblRegisterCard7.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRegisterCard7.ForeColor = System.Drawing.SystemColors.Window
        Me.lblRegisterCard7.Location = New System.Drawing.Point(8, 451)
        Me.lblRegisterCard7.Name = "lblRegisterCard7"
        Me.lblRegisterCard7.Size = New System.Drawing.Size(92, 14)
        Me.lblRegisterCard7.TabIndex = 101
        Me.lblRegisterCard7.Text = "Register Card 7"
        '
        'lblCard7O
        '
        Me.lblCard7O.AutoSize = True
        Me.lblCard7O.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCard7O.ForeColor = System.Drawing.Color.MediumSlateBlue
        Me.lblCard7O.Location = New System.Drawing.Point(84, 341)
        Me.lblCard7O.Name = "lblCard7O"
        Me.lblCard7O.Size = New System.Drawing.Size(16, 13)
        Me.lblCard7O.TabIndex = 288
        Me.lblCard7O.Text = "O"
        '
        'lblCard7G
        '
        Me.lblCard7G.AutoSize = True
        Me.lblCard7G.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCard7G.ForeColor = System.Drawing.Color.MediumSlateBlue
        Me.lblCard7G.Location = New System.Drawing.Point(65, 341)
        Me.lblCard7G.Name = "lblCard7G"
        Me.lblCard7G.Size = New System.Drawing.Size(16, 13)
        Me.lblCard7G.TabIndex = 287
        Me.lblCard7G.Text = "G"
        '
        'lblCard7N
        '
        Me.lblCard7N.AutoSize = True
        Me.lblCard7N.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCard7N.ForeColor = System.Drawing.Color.MediumSlateBlue
        Me.lblCard7N.Location = New System.Drawing.Point(48, 341)
        Me.lblCard7N.Name = "lblCard7N"
        Me.lblCard7N.Size = New System.Drawing.Size(16, 13)
        Me.lblCard7N.TabIndex = 286
        Me.lblCard7N.Text = "N"
        '
        'lblCard7I
        '
        Me.lblCard7I.AutoSize = True
        Me.lblCard7I.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCard7I.ForeColor = System.Drawing.Color.MediumSlateBlue
        Me.lblCard7I.Location = New System.Drawing.Point(32, 341)
        Me.lblCard7I.Name = "lblCard7I"
        Me.lblCard7I.Size = New System.Drawing.Size(13, 13)
        Me.lblCard7I.TabIndex = 285
        Me.lblCard7I.Text = "I"
        '
        'Label72
        '
        Me.Label72.AutoSize = True
        Me.Label72.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label72.ForeColor = System.Drawing.Color.MediumSlateBlue
        Me.Label72.Location = New System.Drawing.Point(48, 339)
        Me.Label72.Name = "Label72"
        Me.Label72.Size = New System.Drawing.Size(0, 13)
        Me.Label72.TabIndex = 284
        '
        'rtbCard7O5
        '
        Me.rtbCard7O5.BackColor = System.Drawing.SystemColors.ControlDark
        Me.rtbCard7O5.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.rtbCard7O5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rtbCard7O5.ForeColor = System.Drawing.SystemColors.Window
        Me.rtbCard7O5.Location = New System.Drawing.Point(83, 429)
        Me.rtbCard7O5.MaxLength = 2
        Me.rtbCard7O5.Multiline = False
        Me.rtbCard7O5.Name = "rtbCard7O5"
        Me.rtbCard7O5.ReadOnly = True
        Me.rtbCard7O5.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.rtbCard7O5.Size = New System.Drawing.Size(19, 19)
        Me.rtbCard7O5.TabIndex = 283
        Me.rtbCard7O5.TabStop = False
        Me.rtbCard7O5.Text = "74"
        Me.rtbCard7O5.WordWrap = False
        '
        'rtbCard7G5
        '
        Me.rtbCard7G5.BackColor = System.Drawing.SystemColors.ControlDark
        Me.rtbCard7G5.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.rtbCard7G5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rtbCard7G5.ForeColor = System.Drawing.SystemColors.Window
        Me.rtbCard7G5.Location = New System.Drawing.Point(65, 429)
        Me.rtbCard7G5.MaxLength = 2
        Me.rtbCard7G5.Multiline = False
        Me.rtbCard7G5.Name = "rtbCard7G5"
        Me.rtbCard7G5.ReadOnly = True
        Me.rtbCard7G5.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.rtbCard7G5.Size = New System.Drawing.Size(19, 19)
        Me.rtbCard7G5.TabIndex = 282
        Me.rtbCard7G5.TabStop = False
        Me.rtbCard7G5.Text = "50"
        Me.rtbCard7G5.WordWrap = False
        '
        'rtbCard7N5
        '
        Me.rtbCard7N5.BackColor = System.Drawing.SystemColors.ControlDark
        Me.rtbCard7N5.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.rtbCard7N5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rtbCard7N5.ForeColor = System.Drawing.SystemColors.Window
        Me.rtbCard7N5.Location = New System.Drawing.Point(47, 429)
        Me.rtbCard7N5.MaxLength = 2
        Me.rtbCard7N5.Multiline = False
        Me.rtbCard7N5.Name = "rtbCard7N5"
        Me.rtbCard7N5.ReadOnly = True
        Me.rtbCard7N5.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.rtbCard7N5.Size = New System.Drawing.Size(19, 19)
        Me.rtbCard7N5.TabIndex = 281
        Me.rtbCard7N5.TabStop = False
        Me.rtbCard7N5.Text = "42"
        Me.rtbCard7N5.WordWrap = False
        '
        'rtbCard7I5
        '
        Me.rtbCard7I5.BackColor = System.Drawing.SystemColors.ControlDark
        Me.rtbCard7I5.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.rtbCard7I5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rtbCard7I5.ForeColor = System.Drawing.SystemColors.Window
        Me.rtbCard7I5.Location = New System.Drawing.Point(29, 429)
        Me.rtbCard7I5.MaxLength = 2
        Me.rtbCard7I5.Multiline = False
        Me.rtbCard7I5.Name = "rtbCard7I5"
        Me.rtbCard7I5.ReadOnly = True
        Me.rtbCard7I5.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.rtbCard7I5.Size = New System.Drawing.Size(19, 19)
        Me.rtbCard7I5.TabIndex = 280
        Me.rtbCard7I5.TabStop = False
        Me.rtbCard7I5.Text = "21"
        Me.rtbCard7I5.WordWrap = False
        '
        'rtbCard7B5
        '
        Me.rtbCard7B5.BackColor = System.Drawing.SystemColors.ControlDark
        Me.rtbCard7B5.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.rtbCard7B5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rtbCard7B5.ForeColor = System.Drawing.SystemColors.Window
        Me.rtbCard7B5.Location = New System.Drawing.Point(11, 429)
        Me.rtbCard7B5.MaxLength = 2
        Me.rtbCard7B5.Multiline = False
        Me.rtbCard7B5.Name = "rtbCard7B5"
        Me.rtbCard7B5.ReadOnly = True
        Me.rtbCard7B5.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.rtbCard7B5.Size = New System.Drawing.Size(19, 19)
        Me.rtbCard7B5.TabIndex = 279
        Me.rtbCard7B5.TabStop = False
        Me.rtbCard7B5.Text = "13"
        Me.rtbCard7B5.WordWrap = False
        '
        'rtbCard7O4
        '
        Me.rtbCard7O4.BackColor = System.Drawing.SystemColors.ControlDark
        Me.rtbCard7O4.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.rtbCard7O4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rtbCard7O4.ForeColor = System.Drawing.SystemColors.Window
        Me.rtbCard7O4.Location = New System.Drawing.Point(83, 411)
        Me.rtbCard7O4.MaxLength = 2
        Me.rtbCard7O4.Multiline = False
        Me.rtbCard7O4.Name = "rtbCard7O4"
        Me.rtbCard7O4.ReadOnly = True
        Me.rtbCard7O4.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.rtbCard7O4.Size = New System.Drawing.Size(19, 19)
        Me.rtbCard7O4.TabIndex = 278
        Me.rtbCard7O4.TabStop = False
        Me.rtbCard7O4.Text = "61"
        Me.rtbCard7O4.WordWrap = False
        '
        'rtbCard7G4
        '
        Me.rtbCard7G4.BackColor = System.Drawing.SystemColors.ControlDark
        Me.rtbCard7G4.Cursor = System.Windows.Forms.Cursors.Arrow
    End Sub

#End Region

End Class
