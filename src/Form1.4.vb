Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart5()
        '
        'rtbCard6G3
        '
        Me.rtbCard6G3.Multiline = False
        Me.rtbCard6G3.Name = "rtbCard6G3"
        Me.rtbCard6G3.ReadOnly = True
        Me.rtbCard6G3.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.rtbCard6G3.Size = New System.Drawing.Size(19, 19)
        Me.rtbCard6G3.TabIndex = 240
        Me.rtbCard6G3.TabStop = False
        Me.rtbCard6G3.Text = "47"
        Me.rtbCard6G3.WordWrap = False
        '
        'rtbCard6N3
        '
        Me.rtbCard6N3.BackColor = System.Drawing.Color.Red
        Me.rtbCard6N3.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.rtbCard6N3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rtbCard6N3.ForeColor = System.Drawing.Color.Red
        Me.rtbCard6N3.Location = New System.Drawing.Point(341, 254)
        Me.rtbCard6N3.MaxLength = 2
        Me.rtbCard6N3.Multiline = False
        Me.rtbCard6N3.Name = "rtbCard6N3"
        Me.rtbCard6N3.ReadOnly = True
        Me.rtbCard6N3.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.rtbCard6N3.Size = New System.Drawing.Size(19, 19)
        Me.rtbCard6N3.TabIndex = 239
        Me.rtbCard6N3.TabStop = False
        Me.rtbCard6N3.Text = "99"
        Me.rtbCard6N3.WordWrap = False
        '
        'rtbCard6I3
        '
        Me.rtbCard6I3.BackColor = System.Drawing.SystemColors.ControlDark
        Me.rtbCard6I3.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.rtbCard6I3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rtbCard6I3.ForeColor = System.Drawing.SystemColors.Window
        Me.rtbCard6I3.Location = New System.Drawing.Point(323, 254)
        Me.rtbCard6I3.MaxLength = 2
        Me.rtbCard6I3.Multiline = False
        Me.rtbCard6I3.Name = "rtbCard6I3"
        Me.rtbCard6I3.ReadOnly = True
        Me.rtbCard6I3.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.rtbCard6I3.Size = New System.Drawing.Size(19, 19)
        Me.rtbCard6I3.TabIndex = 238
        Me.rtbCard6I3.TabStop = False
        Me.rtbCard6I3.Text = "28"
        Me.rtbCard6I3.WordWrap = False
        '
        'rtbCard6B3
        '
        Me.rtbCard6B3.BackColor = System.Drawing.SystemColors.ControlDark
        Me.rtbCard6B3.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.rtbCard6B3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rtbCard6B3.ForeColor = System.Drawing.SystemColors.Window
        Me.rtbCard6B3.Location = New System.Drawing.Point(305, 254)
        Me.rtbCard6B3.MaxLength = 2
        Me.rtbCard6B3.Multiline = False
        Me.rtbCard6B3.Name = "rtbCard6B3"
        Me.rtbCard6B3.ReadOnly = True
        Me.rtbCard6B3.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.rtbCard6B3.Size = New System.Drawing.Size(19, 19)
        Me.rtbCard6B3.TabIndex = 237
        Me.rtbCard6B3.TabStop = False
        Me.rtbCard6B3.Text = "13"
        Me.rtbCard6B3.WordWrap = False
        '
        'rtbCard6O2
        '
        Me.rtbCard6O2.BackColor = System.Drawing.SystemColors.ControlDark
        Me.rtbCard6O2.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.rtbCard6O2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rtbCard6O2.ForeColor = System.Drawing.SystemColors.Window
        Me.rtbCard6O2.Location = New System.Drawing.Point(377, 236)
        Me.rtbCard6O2.MaxLength = 2
        Me.rtbCard6O2.Multiline = False
        Me.rtbCard6O2.Name = "rtbCard6O2"
        Me.rtbCard6O2.ReadOnly = True
        Me.rtbCard6O2.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.rtbCard6O2.Size = New System.Drawing.Size(19, 19)
        Me.rtbCard6O2.TabIndex = 236
        Me.rtbCard6O2.TabStop = False
        Me.rtbCard6O2.Text = "71"
        Me.rtbCard6O2.WordWrap = False
        '
        'rtbCard6G2
        '
        Me.rtbCard6G2.BackColor = System.Drawing.SystemColors.ControlDark
        Me.rtbCard6G2.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.rtbCard6G2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rtbCard6G2.ForeColor = System.Drawing.SystemColors.Window
        Me.rtbCard6G2.Location = New System.Drawing.Point(359, 236)
        Me.rtbCard6G2.MaxLength = 2
        Me.rtbCard6G2.Multiline = False
        Me.rtbCard6G2.Name = "rtbCard6G2"
        Me.rtbCard6G2.ReadOnly = True
        Me.rtbCard6G2.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.rtbCard6G2.Size = New System.Drawing.Size(19, 19)
        Me.rtbCard6G2.TabIndex = 235
        Me.rtbCard6G2.TabStop = False
        Me.rtbCard6G2.Text = "48"
        Me.rtbCard6G2.WordWrap = False
        '
        'rtbCard6N2
        '
        Me.rtbCard6N2.BackColor = System.Drawing.SystemColors.ControlDark
        Me.rtbCard6N2.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.rtbCard6N2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rtbCard6N2.ForeColor = System.Drawing.SystemColors.Window
        Me.rtbCard6N2.Location = New System.Drawing.Point(341, 236)
        Me.rtbCard6N2.MaxLength = 2
        Me.rtbCard6N2.Multiline = False
        Me.rtbCard6N2.Name = "rtbCard6N2"
        Me.rtbCard6N2.ReadOnly = True
        Me.rtbCard6N2.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.rtbCard6N2.Size = New System.Drawing.Size(19, 19)
        Me.rtbCard6N2.TabIndex = 234
        Me.rtbCard6N2.TabStop = False
        Me.rtbCard6N2.Text = "45"
        Me.rtbCard6N2.WordWrap = False
        '
        'rtbCard6I2
        '
        Me.rtbCard6I2.BackColor = System.Drawing.SystemColors.ControlDark
        Me.rtbCard6I2.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.rtbCard6I2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rtbCard6I2.ForeColor = System.Drawing.SystemColors.Window
        Me.rtbCard6I2.Location = New System.Drawing.Point(323, 236)
        Me.rtbCard6I2.MaxLength = 2
        Me.rtbCard6I2.Multiline = False
        Me.rtbCard6I2.Name = "rtbCard6I2"
        Me.rtbCard6I2.ReadOnly = True
        Me.rtbCard6I2.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.rtbCard6I2.Size = New System.Drawing.Size(19, 19)
        Me.rtbCard6I2.TabIndex = 233
        Me.rtbCard6I2.TabStop = False
        Me.rtbCard6I2.Text = "19"
        Me.rtbCard6I2.WordWrap = False
        '
        'rtbCard6B2
        '
        Me.rtbCard6B2.BackColor = System.Drawing.SystemColors.ControlDark
        Me.rtbCard6B2.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.rtbCard6B2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rtbCard6B2.ForeColor = System.Drawing.SystemColors.Window
        Me.rtbCard6B2.Location = New System.Drawing.Point(305, 236)
        Me.rtbCard6B2.MaxLength = 2
        Me.rtbCard6B2.Multiline = False
        Me.rtbCard6B2.Name = "rtbCard6B2"
        Me.rtbCard6B2.ReadOnly = True
        Me.rtbCard6B2.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.rtbCard6B2.Size = New System.Drawing.Size(19, 19)
        Me.rtbCard6B2.TabIndex = 232
        Me.rtbCard6B2.TabStop = False
        Me.rtbCard6B2.Text = "05"
        Me.rtbCard6B2.WordWrap = False
        '
        'rtbCard6O1
        '
        Me.rtbCard6O1.BackColor = System.Drawing.SystemColors.ControlDark
        Me.rtbCard6O1.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.rtbCard6O1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rtbCard6O1.ForeColor = System.Drawing.SystemColors.Window
        Me.rtbCard6O1.Location = New System.Drawing.Point(377, 218)
        Me.rtbCard6O1.MaxLength = 2
        Me.rtbCard6O1.Multiline = False
        Me.rtbCard6O1.Name = "rtbCard6O1"
        Me.rtbCard6O1.ReadOnly = True
        Me.rtbCard6O1.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.rtbCard6O1.Size = New System.Drawing.Size(19, 19)
        Me.rtbCard6O1.TabIndex = 231
        Me.rtbCard6O1.TabStop = False
        Me.rtbCard6O1.Text = "68"
        Me.rtbCard6O1.WordWrap = False
        '
        'rtbCard6G1
        '
        Me.rtbCard6G1.BackColor = System.Drawing.SystemColors.ControlDark
        Me.rtbCard6G1.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.rtbCard6G1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rtbCard6G1.ForeColor = System.Drawing.SystemColors.Window
        Me.rtbCard6G1.Location = New System.Drawing.Point(359, 218)
        Me.rtbCard6G1.MaxLength = 2
        Me.rtbCard6G1.Multiline = False
        Me.rtbCard6G1.Name = "rtbCard6G1"
        Me.rtbCard6G1.ReadOnly = True
        Me.rtbCard6G1.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.rtbCard6G1.Size = New System.Drawing.Size(19, 19)
        Me.rtbCard6G1.TabIndex = 230
        Me.rtbCard6G1.TabStop = False
        Me.rtbCard6G1.Text = "58"
        Me.rtbCard6G1.WordWrap = False
        '
        'rtbCard6N1
        '
        Me.rtbCard6N1.BackColor = System.Drawing.SystemColors.ControlDark
        Me.rtbCard6N1.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.rtbCard6N1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rtbCard6N1.ForeColor = System.Drawing.SystemColors.Window
        Me.rtbCard6N1.Location = New System.Drawing.Point(341, 218)
        Me.rtbCard6N1.MaxLength = 2
        Me.rtbCard6N1.Multiline = False
        Me.rtbCard6N1.Name = "rtbCard6N1"
        Me.rtbCard6N1.ReadOnly = True
        Me.rtbCard6N1.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.rtbCard6N1.Size = New System.Drawing.Size(19, 19)
        Me.rtbCard6N1.TabIndex = 229
        Me.rtbCard6N1.TabStop = False
        Me.rtbCard6N1.Text = "31"
        Me.rtbCard6N1.WordWrap = False
        '
        'rtbCard6I1
        '
        Me.rtbCard6I1.BackColor = System.Drawing.SystemColors.ControlDark
        Me.rtbCard6I1.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.rtbCard6I1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rtbCard6I1.ForeColor = System.Drawing.SystemColors.Window
        Me.rtbCard6I1.Location = New System.Drawing.Point(323, 218)
        Me.rtbCard6I1.MaxLength = 2
        Me.rtbCard6I1.Multiline = False
        Me.rtbCard6I1.Name = "rtbCard6I1"
        Me.rtbCard6I1.ReadOnly = True
        Me.rtbCard6I1.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.rtbCard6I1.Size = New System.Drawing.Size(19, 19)
        Me.rtbCard6I1.TabIndex = 228
        Me.rtbCard6I1.TabStop = False
        Me.rtbCard6I1.Text = "18"
        Me.rtbCard6I1.WordWrap = False
        '
        'rtbCard6B1
        '
        Me.rtbCard6B1.BackColor = System.Drawing.SystemColors.ControlDark
        Me.rtbCard6B1.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.rtbCard6B1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rtbCard6B1.ForeColor = System.Drawing.SystemColors.Window
        Me.rtbCard6B1.Location = New System.Drawing.Point(305, 218)
        Me.rtbCard6B1.MaxLength = 2
        Me.rtbCard6B1.Multiline = False
        Me.rtbCard6B1.Name = "rtbCard6B1"
        Me.rtbCard6B1.ReadOnly = True
        Me.rtbCard6B1.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.rtbCard6B1.Size = New System.Drawing.Size(19, 19)
        Me.rtbCard6B1.TabIndex = 227
        Me.rtbCard6B1.TabStop = False
        Me.rtbCard6B1.Text = "02"
        Me.rtbCard6B1.WordWrap = False
        '
        'lblCard6B
        '
        Me.lblCard6B.AutoSize = True
        Me.lblCard6B.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCard6B.ForeColor = System.Drawing.Color.MediumSlateBlue
        Me.lblCard6B.Location = New System.Drawing.Point(307, 202)
        Me.lblCard6B.Name = "lblCard6B"
        Me.lblCard6B.Size = New System.Drawing.Size(15, WM_GETTEXT)
        Me.lblCard6B.TabIndex = 226
        Me.lblCard6B.Text = "B"
        '
        'lblRegisterCard10
        '
        Me.lblRegisterCard10.AutoSize = True
        Me.lblRegisterCard10.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblRegisterCard10.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRegisterCard10.ForeColor = System.Drawing.SystemColors.Window
        Me.lblRegisterCard10.Location = New System.Drawing.Point(301, 451)
        Me.lblRegisterCard10.Name = "lblRegisterCard10"
        Me.lblRegisterCard10.Size = New System.Drawing.Size(98, WM_GETTEXTLENGTH)
        Me.lblRegisterCard10.TabIndex = 104
        Me.lblRegisterCard10.Text = "Register Card 10"
        '
        'lblCard10O
        '
        Me.lblCard10O.AutoSize = True
        Me.lblCard10O.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCard10O.ForeColor = System.Drawing.Color.MediumSlateBlue
        Me.lblCard10O.Location = New System.Drawing.Point(378, 341)
        Me.lblCard10O.Name = "lblCard10O"
        Me.lblCard10O.Size = New System.Drawing.Size(16, WM_GETTEXT)
        Me.lblCard10O.TabIndex = 384
        Me.lblCard10O.Text = "O"
        '
        'lblCard10G
        '
        Me.lblCard10G.AutoSize = True
        Me.lblCard10G.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCard10G.ForeColor = System.Drawing.Color.MediumSlateBlue
        Me.lblCard10G.Location = New System.Drawing.Point(359, 341)
        Me.lblCard10G.Name = "lblCard10G"
        Me.lblCard10G.Size = New System.Drawing.Size(16, WM_GETTEXT)
        Me.lblCard10G.TabIndex = 383
        Me.lblCard10G.Text = "G"
        '
        'lblCard10N
        '
        Me.lblCard10N.AutoSize = True
        Me.lblCard10N.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCard10N.ForeColor = System.Drawing.Color.MediumSlateBlue
        Me.lblCard10N.Location = New System.Drawing.Point(342, 341)
        Me.lblCard10N.Name = "lblCard10N"
        Me.lblCard10N.Size = New System.Drawing.Size(16, WM_GETTEXT)
        Me.lblCard10N.TabIndex = 382
        Me.lblCard10N.Text = "N"
        '
        'lblCard10I
        '
        Me.lblCard10I.AutoSize = True
        Me.lblCard10I.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCard10I.ForeColor = System.Drawing.Color.MediumSlateBlue
        Me.lblCard10I.Location = New System.Drawing.Point(326, 341)
        Me.lblCard10I.Name = "lblCard10I"
        Me.lblCard10I.Size = New System.Drawing.Size(WM_GETTEXT, WM_GETTEXT)
        Me.lblCard10I.TabIndex = 381
        Me.lblCard10I.Text = "I"
        '
        'Label51
        '
        Me.Label51.AutoSize = True
        Me.Label51.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label51.ForeColor = System.Drawing.Color.MediumSlateBlue
        Me.Label51.Location = New System.Drawing.Point(342, 339)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(0, WM_GETTEXT)
        Me.Label51.TabIndex = 380
        '
        'rtbCard10O5
        '
        Me.rtbCard10O5.BackColor = System.Drawing.SystemColors.ControlDark
        Me.rtbCard10O5.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.rtbCard10O5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rtbCard10O5.ForeColor = System.Drawing.SystemColors.Window
        Me.rtbCard10O5.Location = New System.Drawing.Point(377, 429)
        Me.rtbCard10O5.MaxLength = 2
        Me.rtbCard10O5.Multiline = False
        Me.rtbCard10O5.Name = "rtbCard10O5"
        Me.rtbCard10O5.ReadOnly = True
        Me.rtbCard10O5.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.rtbCard10O5.Size = New System.Drawing.Size(19, 19)
        Me.rtbCard10O5.TabIndex = 379
        Me.rtbCard10O5.TabStop = False
        Me.rtbCard10O5.Text = "63"
        Me.rtbCard10O5.WordWrap = False
        '
        'rtbCard10G5
        '
        Me.rtbCard10G5.BackColor = System.Drawing.SystemColors.ControlDark
        Me.rtbCard10G5.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.rtbCard10G5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rtbCard10G5.ForeColor = System.Drawing.SystemColors.Window
        Me.rtbCard10G5.Location = New System.Drawing.Point(359, 429)
        Me.rtbCard10G5.MaxLength = 2
        Me.rtbCard10G5.Multiline = False
        Me.rtbCard10G5.Name = "rtbCard10G5"
        Me.rtbCard10G5.ReadOnly = True
        Me.rtbCard10G5.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.rtbCard10G5.Size = New System.Drawing.Size(19, 19)
        Me.rtbCard10G5.TabIndex = 378
        Me.rtbCard10G5.TabStop = False
        Me.rtbCard10G5.Text = "55"
        Me.rtbCard10G5.WordWrap = False
        '
        'rtbCard10N5
        '
        Me.rtbCard10N5.BackColor = System.Drawing.SystemColors.ControlDark
        Me.rtbCard10N5.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.rtbCard10N5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rtbCard10N5.ForeColor = System.Drawing.SystemColors.Window
        Me.rtbCard10N5.Location = New System.Drawing.Point(341, 429)
        Me.rtbCard10N5.MaxLength = 2
        Me.rtbCard10N5.Multiline = False
        Me.rtbCard10N5.Name = "rtbCard10N5"
        Me.rtbCard10N5.ReadOnly = True
        Me.rtbCard10N5.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.rtbCard10N5.Size = New System.Drawing.Size(19, 19)
        Me.rtbCard10N5.TabIndex = 377
        Me.rtbCard10N5.TabStop = False
        Me.rtbCard10N5.Text = "38"
        Me.rtbCard10N5.WordWrap = False
        '
        'rtbCard10I5
        '
        Me.rtbCard10I5.BackColor = System.Drawing.SystemColors.ControlDark
        Me.rtbCard10I5.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.rtbCard10I5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rtbCard10I5.ForeColor = System.Drawing.SystemColors.Window
        Me.rtbCard10I5.Location = New System.Drawing.Point(323, 429)
        Me.rtbCard10I5.MaxLength = 2
        Me.rtbCard10I5.Multiline = False
        Me.rtbCard10I5.Name = "rtbCard10I5"
        Me.rtbCard10I5.ReadOnly = True
        Me.rtbCard10I5.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.rtbCard10I5.Size = New System.Drawing.Size(19, 19)
        Me.rtbCard10I5.TabIndex = 376
        Me.rtbCard10I5.TabStop = False
        Me.rtbCard10I5.Text = "16"
        Me.rtbCard10I5.WordWrap = False
        '
        'rtbCard10B5
        '
        Me.rtbCard10B5.BackColor = System.Drawing.SystemColors.ControlDark
        Me.rtbCard10B5.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.rtbCard10B5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rtbCard10B5.ForeColor = System.Drawing.SystemColors.Window
        Me.rtbCard10B5.Location = New System.Drawing.Point(305, 429)
        Me.rtbCard10B5.MaxLength = 2
        Me.rtbCard10B5.Multiline = False
        Me.rtbCard10B5.Name = "rtbCard10B5"
        Me.rtbCard10B5.ReadOnly = True
        Me.rtbCard10B5.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.rtbCard10B5.Size = New System.Drawing.Size(19, 19)
        Me.rtbCard10B5.TabIndex = 375
        Me.rtbCard10B5.TabStop = False
        Me.rtbCard10B5.Text = "14"
        Me.rtbCard10B5.WordWrap = False
        '
        'rtbCard10O4
        '
        Me.rtbCard10O4.BackColor = System.Drawing.SystemColors.ControlDark
        Me.rtbCard10O4.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.rtbCard10O4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rtbCard10O4.ForeColor = System.Drawing.SystemColors.Window
        Me.rtbCard10O4.Location = New System.Drawing.Point(377, 411)
        Me.rtbCard10O4.MaxLength = 2
        Me.rtbCard10O4.Multiline = False
        Me.rtbCard10O4.Name = "rtbCard10O4"
        Me.rtbCard10O4.ReadOnly = True
        Me.rtbCard10O4.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.rtbCard10O4.Size = New System.Drawing.Size(19, 19)
        Me.rtbCard10O4.TabIndex = 374
        Me.rtbCard10O4.TabStop = False
        Me.rtbCard10O4.Text = "71"
        Me.rtbCard10O4.WordWrap = False
        '
        'rtbCard10G4
        '
        Me.rtbCard10G4.BackColor = System.Drawing.SystemColors.ControlDark
        Me.rtbCard10G4.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.rtbCard10G4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rtbCard10G4.ForeColor = System.Drawing.SystemColors.Window
        Me.rtbCard10G4.Location = New System.Drawing.Point(359, 411)
        Me.rtbCard10G4.MaxLength = 2
        Me.rtbCard10G4.Multiline = False
        Me.rtbCard10G4.Name = "rtbCard10G4"
        Me.rtbCard10G4.ReadOnly = True
        Me.rtbCard10G4.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.rtbCard10G4.Size = New System.Drawing.Size(19, 19)
        Me.rtbCard10G4.TabIndex = 373
        Me.rtbCard10G4.TabStop = False
        Me.rtbCard10G4.Text = "54"
        Me.rtbCard10G4.WordWrap = False
        '
        'rtbCard10N4
        '
        Me.rtbCard10N4.BackColor = System.Drawing.SystemColors.ControlDark
        Me.rtbCard10N4.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.rtbCard10N4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rtbCard10N4.ForeColor = System.Drawing.SystemColors.Window
        Me.rtbCard10N4.Location = New System.Drawing.Point(341, 411)
        Me.rtbCard10N4.MaxLength = 2
        Me.rtbCard10N4.Multiline = False
        Me.rtbCard10N4.Name = "rtbCard10N4"
        Me.rtbCard10N4.ReadOnly = True
        Me.rtbCard10N4.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.rtbCard10N4.Size = New System.Drawing.Size(19, 19)
        Me.rtbCard10N4.TabIndex = 372
        Me.rtbCard10N4.TabStop = False
        Me.rtbCard10N4.Text = "33"
        Me.rtbCard10N4.WordWrap = False
        '
        'rtbCard10I4
        '
        Me.rtbCard10I4.BackColor = System.Drawing.SystemColors.ControlDark
        Me.rtbCard10I4.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.rtbCard10I4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rtbCard10I4.ForeColor = System.Drawing.SystemColors.Window
        Me.rtbCard10I4.Location = New System.Drawing.Point(323, 411)
        Me.rtbCard10I4.MaxLength = 2
        Me.rtbCard10I4.Multiline = False
        Me.rtbCard10I4.Name = "rtbCard10I4"
        Me.rtbCard10I4.ReadOnly = True
        Me.rtbCard10I4.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.rtbCard10I4.Size = New System.Drawing.Size(19, 19)
        Me.rtbCard10I4.TabIndex = 371
        Me.rtbCard10I4.TabStop = False
        Me.rtbCard10I4.Text = "17"
        Me.rtbCard10I4.WordWrap = False
        '
        'rtbCard10B4
        '
        Me.rtbCard10B4.BackColor = System.Drawing.SystemColors.ControlDark
        Me.rtbCard10B4.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.rtbCard10B4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rtbCard10B4.ForeColor = System.Drawing.SystemColors.Window
        Me.rtbCard10B4.Location = New System.Drawing.Point(305, 411)
        Me.rtbCard10B4.MaxLength = 2
        Me.rtbCard10B4.Multiline = False
        Me.rtbCard10B4.Name = "rtbCard10B4"
        Me.rtbCard10B4.ReadOnly = True
        Me.rtbCard10B4.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.rtbCard10B4.Size = New System.Drawing.Size(19, 19)
        Me.rtbCard10B4.TabIndex = 370
        Me.rtbCard10B4.TabStop = False
        Me.rtbCard10B4.Text = "13"
        Me.rtbCard10B4.WordWrap = False
        '
        'rtbCard10O3
        '
        Me.rtbCard10O3.BackColor = System.Drawing.SystemColors.ControlDark
        Me.rtbCard10O3.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.rtbCard10O3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rtbCard10O3.ForeColor = System.Drawing.SystemColors.Window
        Me.rtbCard10O3.Location = New System.Drawing.Point(377, 393)
        Me.rtbCard10O3.MaxLength = 2
        Me.rtbCard10O3.Multiline = False
        Me.rtbCard10O3.Name = "rtbCard10O3"
        Me.rtbCard10O3.ReadOnly = True
        Me.rtbCard10O3.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.rtbCard10O3.Size = New System.Drawing.Size(19, 19)
        Me.rtbCard10O3.TabIndex = 369
        Me.rtbCard10O3.TabStop = False
        Me.rtbCard10O3.Text = "67"
        Me.rtbCard10O3.WordWrap = False
        '
        'rtbCard10G3
        '
        Me.rtbCard10G3.BackColor = System.Drawing.SystemColors.ControlDark
        Me.rtbCard10G3.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.rtbCard10G3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rtbCard10G3.ForeColor = System.Drawing.SystemColors.Window
        Me.rtbCard10G3.Location = New System.Drawing.Point(359, 393)
        Me.rtbCard10G3.MaxLength = 2
        Me.rtbCard10G3.Multiline = False
        Me.rtbCard10G3.Name = "rtbCard10G3"
        Me.rtbCard10G3.ReadOnly = True
        Me.rtbCard10G3.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.rtbCard10G3.Size = New System.Drawing.Size(19, 19)
        Me.rtbCard10G3.TabIndex = 368
        Me.rtbCard10G3.TabStop = False
        Me.rtbCard10G3.Text = "59"
        Me.rtbCard10G3.WordWrap = False
        '
        'rtbCard10N3
        '
        Me.rtbCard10N3.BackColor = System.Drawing.Color.Red
        Me.rtbCard10N3.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.rtbCard10N3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rtbCard10N3.ForeColor = System.Drawing.Color.Red
        Me.rtbCard10N3.Location = New System.Drawing.Point(341, 393)
        Me.rtbCard10N3.MaxLength = 2
        Me.rtbCard10N3.Multiline = False
        Me.rtbCard10N3.Name = "rtbCard10N3"
        Me.rtbCard10N3.ReadOnly = True
        Me.rtbCard10N3.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.rtbCard10N3.Size = New System.Drawing.Size(19, 19)
        Me.rtbCard10N3.TabIndex = 367
        Me.rtbCard10N3.TabStop = False
        Me.rtbCard10N3.Text = "99"
        Me.rtbCard10N3.WordWrap = False
        '
        'rtbCard10I3
        '
        Me.rtbCard10I3.BackColor = System.Drawing.SystemColors.ControlDark
        Me.rtbCard10I3.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.rtbCard10I3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rtbCard10I3.ForeColor = System.Drawing.SystemColors.Window
        Me.rtbCard10I3.Location = New System.Drawing.Point(323, 393)
        Me.rtbCard10I3.MaxLength = 2
        Me.rtbCard10I3.Multiline = False
        Me.rtbCard10I3.Name = "rtbCard10I3"
        Me.rtbCard10I3.ReadOnly = True
        Me.rtbCard10I3.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.rtbCard10I3.Size = New System.Drawing.Size(19, 19)
        Me.rtbCard10I3.TabIndex = 366
        Me.rtbCard10I3.TabStop = False
        Me.rtbCard10I3.Text = "29"
        Me.rtbCard10I3.WordWrap = False
        '
        'rtbCard10B3
        '
        Me.rtbCard10B3.BackColor = System.Drawing.SystemColors.ControlDark
        Me.rtbCard10B3.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.rtbCard10B3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rtbCard10B3.ForeColor = System.Drawing.SystemColors.Window
        Me.rtbCard10B3.Location = New System.Drawing.Point(305, 393)
        Me.rtbCard10B3.MaxLength = 2
        Me.rtbCard10B3.Multiline = False
        Me.rtbCard10B3.Name = "rtbCard10B3"
        Me.rtbCard10B3.ReadOnly = True
        Me.rtbCard10B3.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.rtbCard10B3.Size = New System.Drawing.Size(19, 19)
        Me.rtbCard10B3.TabIndex = 365
        Me.rtbCard10B3.TabStop = False
        Me.rtbCard10B3.Text = "07"
        Me.rtbCard10B3.WordWrap = False
        '
        'rtbCard10O2
        '
        Me.rtbCard10O2.BackColor = System.Drawing.SystemColors.ControlDark
        Me.rtbCard10O2.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.rtbCard10O2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rtbCard10O2.ForeColor = System.Drawing.SystemColors.Window
        Me.rtbCard10O2.Location = New System.Drawing.Point(377, 375)
        Me.rtbCard10O2.MaxLength = 2
        Me.rtbCard10O2.Multiline = False
        Me.rtbCard10O2.Name = "rtbCard10O2"
        Me.rtbCard10O2.ReadOnly = True
        Me.rtbCard10O2.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.rtbCard10O2.Size = New System.Drawing.Size(19, 19)
        Me.rtbCard10O2.TabIndex = 364
        Me.rtbCard10O2.TabStop = False
        Me.rtbCard10O2.Text = "69"
        Me.rtbCard10O2.WordWrap = False
        '
        'rtbCard10G2
        '
        Me.rtbCard10G2.BackColor = System.Drawing.SystemColors.ControlDark
        Me.rtbCard10G2.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.rtbCard10G2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rtbCard10G2.ForeColor = System.Drawing.SystemColors.Window
        Me.rtbCard10G2.Location = New System.Drawing.Point(359, 375)
        Me.rtbCard10G2.MaxLength = 2
        Me.rtbCard10G2.Multiline = False
        Me.rtbCard10G2.Name = "rtbCard10G2"
        Me.rtbCard10G2.ReadOnly = True
        Me.rtbCard10G2.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.rtbCard10G2.Size = New System.Drawing.Size(19, 19)
        Me.rtbCard10G2.TabIndex = 363
        Me.rtbCard10G2.TabStop = False
        Me.rtbCard10G2.Text = "46"
        Me.rtbCard10G2.WordWrap = False
        '
        'rtbCard10N2
        '
        Me.rtbCard10N2.BackColor = System.Drawing.SystemColors.ControlDark
        Me.rtbCard10N2.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.rtbCard10N2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rtbCard10N2.ForeColor = System.Drawing.SystemColors.Window
        Me.rtbCard10N2.Location = New System.Drawing.Point(341, 375)
        Me.rtbCard10N2.MaxLength = 2
        Me.rtbCard10N2.Multiline = False
        Me.rtbCard10N2.Name = "rtbCard10N2"
        Me.rtbCard10N2.ReadOnly = True
        Me.rtbCard10N2.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.rtbCard10N2.Size = New System.Drawing.Size(19, 19)
        Me.rtbCard10N2.TabIndex = 362
        Me.rtbCard10N2.TabStop = False
        Me.rtbCard10N2.Text = "35"
        Me.rtbCard10N2.WordWrap = False
        '
        'rtbCard10I2
        '
        Me.rtbCard10I2.BackColor = System.Drawing.SystemColors.ControlDark
        Me.rtbCard10I2.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.rtbCard10I2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rtbCard10I2.ForeColor = System.Drawing.SystemColors.Window
        Me.rtbCard10I2.Location = New System.Drawing.Point(323, 375)
        Me.rtbCard10I2.MaxLength = 2
        Me.rtbCard10I2.Multiline = False
        Me.rtbCard10I2.Name = "rtbCard10I2"
        Me.rtbCard10I2.ReadOnly = True
        Me.rtbCard10I2.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.rtbCard10I2.Size = New System.Drawing.Size(19, 19)
        Me.rtbCard10I2.TabIndex = 361
        Me.rtbCard10I2.TabStop = False
        Me.rtbCard10I2.Text = "18"
        Me.rtbCard10I2.WordWrap = False
        '
        'rtbCard10B2
        '
        Me.rtbCard10B2.BackColor = System.Drawing.SystemColors.ControlDark
        Me.rtbCard10B2.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.rtbCard10B2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rtbCard10B2.ForeColor = System.Drawing.SystemColors.Window
        Me.rtbCard10B2.Location = New System.Drawing.Point(305, 375)
        Me.rtbCard10B2.MaxLength = 2
        Me.rtbCard10B2.Multiline = False
        Me.rtbCard10B2.Name = "rtbCard10B2"
        Me.rtbCard10B2.ReadOnly = True
        Me.rtbCard10B2.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.rtbCard10B2.Size = New System.Drawing.Size(19, 19)
        Me.rtbCard10B2.TabIndex = 360
        Me.rtbCard10B2.TabStop = False
        Me.rtbCard10B2.Text = "03"
        Me.rtbCard10B2.WordWrap = False
        '
        'rtbCard10O1
        '
        Me.rtbCard10O1.BackColor = System.Drawing.SystemColors.ControlDark
        Me.rtbCard10O1.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.rtbCard10O1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rtbCard10O1.ForeColor = System.Drawing.SystemColors.Window
        Me.rtbCard10O1.Location = New System.Drawing.Point(377, 357)
        Me.rtbCard10O1.MaxLength = 2
        Me.rtbCard10O1.Multiline = False
        Me.rtbCard10O1.Name = "rtbCard10O1"
        Me.rtbCard10O1.ReadOnly = True
        Me.rtbCard10O1.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.rtbCard10O1.Size = New System.Drawing.Size(19, 19)
        Me.rtbCard10O1.TabIndex = 359
        Me.rtbCard10O1.TabStop = False
        Me.rtbCard10O1.Text = "68"
        Me.rtbCard10O1.WordWrap = False
        '
        'rtbCard10G1
        '
        Me.rtbCard10G1.BackColor = System.Drawing.SystemColors.ControlDark
        Me.rtbCard10G1.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.rtbCard10G1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rtbCard10G1.ForeColor = System.Drawing.SystemColors.Window
        Me.rtbCard10G1.Location = New System.Drawing.Point(359, 357)
        Me.rtbCard10G1.MaxLength = 2
        Me.rtbCard10G1.Multiline = False
        Me.rtbCard10G1.Name = "rtbCard10G1"
        Me.rtbCard10G1.ReadOnly = True
        Me.rtbCard10G1.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.rtbCard10G1.Size = New System.Drawing.Size(19, 19)
        Me.rtbCard10G1.TabIndex = 358
        Me.rtbCard10G1.TabStop = False
        Me.rtbCard10G1.Text = "49"
        Me.rtbCard10G1.WordWrap = False
        '
        'rtbCard10N1
        '
        Me.rtbCard10N1.BackColor = System.Drawing.SystemColors.ControlDark
        Me.rtbCard10N1.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.rtbCard10N1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rtbCard10N1.ForeColor = System.Drawing.SystemColors.Window
        Me.rtbCard10N1.Location = New System.Drawing.Point(341, 357)
        Me.rtbCard10N1.MaxLength = 2
        Me.rtbCard10N1.Multiline = False
        Me.rtbCard10N1.Name = "rtbCard10N1"
        Me.rtbCard10N1.ReadOnly = True
        Me.rtbCard10N1.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.rtbCard10N1.Size = New System.Drawing.Size(19, 19)
        Me.rtbCard10N1.TabIndex = 357
        Me.rtbCard10N1.TabStop = False
        Me.rtbCard10N1.Text = "40"
        Me.rtbCard10N1.WordWrap = False
        '
        'rtbCard10I1
        '
        Me.rtbCard10I1.BackColor = System.Drawing.SystemColors.ControlDark
        Me.rtbCard10I1.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.rtbCard10I1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rtbCard10I1.ForeColor = System.Drawing.SystemColors.Window
        Me.rtbCard10I1.Location = New System.Drawing.Point(323, 357)
        Me.rtbCard10I1.MaxLength = 2
        Me.rtbCard10I1.Multiline = False
        Me.rtbCard10I1.Name = "rtbCard10I1"
        Me.rtbCard10I1.ReadOnly = True
        Me.rtbCard10I1.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.rtbCard10I1.Size = New System.Drawing.Size(19, 19)
        Me.rtbCard10I1.TabIndex = 356
        Me.rtbCard10I1.TabStop = False
        Me.rtbCard10I1.Text = "22"
        Me.rtbCard10I1.WordWrap = False
        '
        'rtbCard10B1
        '
        Me.rtbCard10B1.BackColor = System.Drawing.SystemColors.ControlDark
        Me.rtbCard10B1.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.rtbCard10B1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rtbCard10B1.ForeColor = System.Drawing.SystemColors.Window
        Me.rtbCard10B1.Location = New System.Drawing.Point(305, 357)
        Me.rtbCard10B1.MaxLength = 2
        Me.rtbCard10B1.Multiline = False
        Me.rtbCard10B1.Name = "rtbCard10B1"
        Me.rtbCard10B1.ReadOnly = True
        Me.rtbCard10B1.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.rtbCard10B1.Size = New System.Drawing.Size(19, 19)
        Me.rtbCard10B1.TabIndex = 355
        Me.rtbCard10B1.TabStop = False
        Me.rtbCard10B1.Text = "05"
        Me.rtbCard10B1.WordWrap = False
        '
        'lblCard10B
        '
        Me.lblCard10B.AutoSize = True
        Me.lblCard10B.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCard10B.ForeColor = System.Drawing.Color.MediumSlateBlue
        Me.lblCard10B.Location = New System.Drawing.Point(307, 341)
        Me.lblCard10B.Name = "lblCard10B"
        Me.lblCard10B.Size = New System.Drawing.Size(15, WM_GETTEXT)
        Me.lblCard10B.TabIndex = 354
        Me.lblCard10B.Text = "B"
        '
        'lblRegisterCard9
        '
        Me.lblRegisterCard9.AutoSize = True
        Me.lblRegisterCard9.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblRegisterCard9.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRegisterCard9.ForeColor = System.Drawing.SystemColors.Window
        Me.lblRegisterCard9.Location = New System.Drawing.Point(204, 451)
        Me.lblRegisterCard9.Name = "lblRegisterCard9"
        Me.lblRegisterCard9.Size = New System.Drawing.Size(92, WM_GETTEXTLENGTH)
        Me.lblRegisterCard9.TabIndex = 103
        Me.lblRegisterCard9.Text = "Register Card 9"
        '
        'lblCard9O
        '
        Me.lblCard9O.AutoSize = True
        Me.lblCard9O.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCard9O.ForeColor = System.Drawing.Color.MediumSlateBlue
        Me.lblCard9O.Location = New System.Drawing.Point(280, 341)
        Me.lblCard9O.Name = "lblCard9O"
        Me.lblCard9O.Size = New System.Drawing.Size(16, WM_GETTEXT)
        Me.lblCard9O.TabIndex = 352
        Me.lblCard9O.Text = "O"
        '
        'lblCard9G
        '
        Me.lblCard9G.AutoSize = True
        Me.lblCard9G.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCard9G.ForeColor = System.Drawing.Color.MediumSlateBlue
        Me.lblCard9G.Location = New System.Drawing.Point(261, 341)
        Me.lblCard9G.Name = "lblCard9G"
        Me.lblCard9G.Size = New System.Drawing.Size(16, WM_GETTEXT)
        Me.lblCard9G.TabIndex = 351
        Me.lblCard9G.Text = "G"
        '
        'lblCard9N
        '
        Me.lblCard9N.AutoSize = True
        Me.lblCard9N.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCard9N.ForeColor = System.Drawing.Color.MediumSlateBlue
        Me.lblCard9N.Location = New System.Drawing.Point(244, 341)
        Me.lblCard9N.Name = "lblCard9N"
        Me.lblCard9N.Size = New System.Drawing.Size(16, WM_GETTEXT)
        Me.lblCard9N.TabIndex = 350
        Me.lblCard9N.Text = "N"
        '
        'lblCard9I
        '
        Me.lblCard9I.AutoSize = True
        Me.lblCard9I.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCard9I.ForeColor = System.Drawing.Color.MediumSlateBlue
        Me.lblCard9I.Location = New System.Drawing.Point(228, 341)
        Me.lblCard9I.Name = "lblCard9I"
        Me.lblCard9I.Size = New System.Drawing.Size(WM_GETTEXT, WM_GETTEXT)
        Me.lblCard9I.TabIndex = 349
        Me.lblCard9I.Text = "I"
        '
        'Label58
        '
        Me.Label58.AutoSize = True
        Me.Label58.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label58.ForeColor = System.Drawing.Color.MediumSlateBlue
        Me.Label58.Location = New System.Drawing.Point(244, 339)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(0, WM_GETTEXT)
        Me.Label58.TabIndex = 348
        '
        'rtbCard9O5
        '
        Me.rtbCard9O5.BackColor = System.Drawing.SystemColors.ControlDark
        Me.rtbCard9O5.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.rtbCard9O5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rtbCard9O5.ForeColor = System.Drawing.SystemColors.Window
        Me.rtbCard9O5.Location = New System.Drawing.Point(279, 429)
        Me.rtbCard9O5.MaxLength = 2
        Me.rtbCard9O5.Multiline = False
        Me.rtbCard9O5.Name = "rtbCard9O5"
        Me.rtbCard9O5.ReadOnly = True
        Me.rtbCard9O5.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.rtbCard9O5.Size = New System.Drawing.Size(19, 19)
        Me.rtbCard9O5.TabIndex = 347
        Me.rtbCard9O5.TabStop = False
        Me.rtbCard9O5.Text = "66"
        Me.rtbCard9O5.WordWrap = False
        '
        'rtbCard9G5
        '
        Me.rtbCard9G5.BackColor = System.Drawing.SystemColors.ControlDark
        Me.rtbCard9G5.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.rtbCard9G5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rtbCard9G5.ForeColor = System.Drawing.SystemColors.Window
        Me.rtbCard9G5.Location = New System.Drawing.Point(261, 429)
        Me.rtbCard9G5.MaxLength = 2
        Me.rtbCard9G5.Multiline = False
        Me.rtbCard9G5.Name = "rtbCard9G5"
        Me.rtbCard9G5.ReadOnly = True
        Me.rtbCard9G5.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.rtbCard9G5.Size = New System.Drawing.Size(19, 19)
        Me.rtbCard9G5.TabIndex = 346
        Me.rtbCard9G5.TabStop = False
        Me.rtbCard9G5.Text = "47"
        Me.rtbCard9G5.WordWrap = False
        '
        'rtbCard9N5
        '
        Me.rtbCard9N5.BackColor = System.Drawing.SystemColors.ControlDark
        Me.rtbCard9N5.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.rtbCard9N5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rtbCard9N5.ForeColor = System.Drawing.SystemColors.Window
        Me.rtbCard9N5.Location = New System.Drawing.Point(243, 429)
        Me.rtbCard9N5.MaxLength = 2
        Me.rtbCard9N5.Multiline = False
        Me.rtbCard9N5.Name = "rtbCard9N5"
        Me.rtbCard9N5.ReadOnly = True
        Me.rtbCard9N5.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.rtbCard9N5.Size = New System.Drawing.Size(19, 19)
        Me.rtbCard9N5.TabIndex = 345
        Me.rtbCard9N5.TabStop = False
        Me.rtbCard9N5.Text = "33"
        Me.rtbCard9N5.WordWrap = False
        '
        'rtbCard9I5
        '
        Me.rtbCard9I5.BackColor = System.Drawing.SystemColors.ControlDark
        Me.rtbCard9I5.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.rtbCard9I5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rtbCard9I5.ForeColor = System.Drawing.SystemColors.Window
        Me.rtbCard9I5.Location = New System.Drawing.Point(225, 429)
        Me.rtbCard9I5.MaxLength = 2
        Me.rtbCard9I5.Multiline = False
        Me.rtbCard9I5.Name = "rtbCard9I5"
        Me.rtbCard9I5.ReadOnly = True
        Me.rtbCard9I5.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.rtbCard9I5.Size = New System.Drawing.Size(19, 19)
        Me.rtbCard9I5.TabIndex = 344
        Me.rtbCard9I5.TabStop = False
        Me.rtbCard9I5.Text = "21"
        Me.rtbCard9I5.WordWrap = False
        '
        'rtbCard9B5
        '
        Me.rtbCard9B5.BackColor = System.Drawing.SystemColors.ControlDark
        Me.rtbCard9B5.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.rtbCard9B5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rtbCard9B5.ForeColor = System.Drawing.SystemColors.Window
        Me.rtbCard9B5.Location = New System.Drawing.Point(207, 429)
        Me.rtbCard9B5.MaxLength = 2
        Me.rtbCard9B5.Multiline = False
        Me.rtbCard9B5.Name = "rtbCard9B5"
        Me.rtbCard9B5.ReadOnly = True
        Me.rtbCard9B5.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.rtbCard9B5.Size = New System.Drawing.Size(19, 19)
        Me.rtbCard9B5.TabIndex = 343
        Me.rtbCard9B5.TabStop = False
        Me.rtbCard9B5.Text = "05"
        Me.rtbCard9B5.WordWrap = False
        '
        'rtbCard9O4
        '
        Me.rtbCard9O4.BackColor = System.Drawing.SystemColors.ControlDark
        Me.rtbCard9O4.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.rtbCard9O4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rtbCard9O4.ForeColor = System.Drawing.SystemColors.Window
        Me.rtbCard9O4.Location = New System.Drawing.Point(279, 411)
        Me.rtbCard9O4.MaxLength = 2
        Me.rtbCard9O4.Multiline = False
        Me.rtbCard9O4.Name = "rtbCard9O4"
        Me.rtbCard9O4.ReadOnly = True
        Me.rtbCard9O4.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.rtbCard9O4.Size = New System.Drawing.Size(19, 19)
        Me.rtbCard9O4.TabIndex = 342
        Me.rtbCard9O4.TabStop = False
        Me.rtbCard9O4.Text = "63"
        Me.rtbCard9O4.WordWrap = False
        '
        'rtbCard9G4
        '
        Me.rtbCard9G4.BackColor = System.Drawing.SystemColors.ControlDark
        Me.rtbCard9G4.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.rtbCard9G4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rtbCard9G4.ForeColor = System.Drawing.SystemColors.Window
        Me.rtbCard9G4.Location = New System.Drawing.Point(261, 411)
        Me.rtbCard9G4.MaxLength = 2
        Me.rtbCard9G4.Multiline = False
        Me.rtbCard9G4.Name = "rtbCard9G4"
        Me.rtbCard9G4.ReadOnly = True
        Me.rtbCard9G4.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.rtbCard9G4.Size = New System.Drawing.Size(19, 19)
        Me.rtbCard9G4.TabIndex = 341
        Me.rtbCard9G4.TabStop = False
        Me.rtbCard9G4.Text = "57"
        Me.rtbCard9G4.WordWrap = False
        '
        'rtbCard9N4
        '
        Me.rtbCard9N4.BackColor = System.Drawing.SystemColors.ControlDark
        Me.rtbCard9N4.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.rtbCard9N4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rtbCard9N4.ForeColor = System.Drawing.SystemColors.Window
        Me.rtbCard9N4.Location = New System.Drawing.Point(243, 411)
        Me.rtbCard9N4.MaxLength = 2
        Me.rtbCard9N4.Multiline = False
        Me.rtbCard9N4.Name = "rtbCard9N4"
        Me.rtbCard9N4.ReadOnly = True
        Me.rtbCard9N4.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.rtbCard9N4.Size = New System.Drawing.Size(19, 19)
        Me.rtbCard9N4.TabIndex = 340
        Me.rtbCard9N4.TabStop = False
        Me.rtbCard9N4.Text = "31"
        Me.rtbCard9N4.WordWrap = False
        '
        'rtbCard9I4
        '
        Me.rtbCard9I4.BackColor = System.Drawing.SystemColors.ControlDark
        Me.rtbCard9I4.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.rtbCard9I4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rtbCard9I4.ForeColor = System.Drawing.SystemColors.Window
        Me.rtbCard9I4.Location = New System.Drawing.Point(225, 411)
        Me.rtbCard9I4.MaxLength = 2
        Me.rtbCard9I4.Multiline = False
        Me.rtbCard9I4.Name = "rtbCard9I4"
        Me.rtbCard9I4.ReadOnly = True
    End Sub

End Class
