Partial Class Form1
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart2()
        '
        'rtbCard1O1
        '
        Me.rtbCard1O1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rtbCard1O1.ForeColor = System.Drawing.SystemColors.Window
        Me.rtbCard1O1.Location = New System.Drawing.Point(83, 45)
        Me.rtbCard1O1.MaxLength = 2
        Me.rtbCard1O1.Multiline = False
        Me.rtbCard1O1.Name = "rtbCard1O1"
        Me.rtbCard1O1.ReadOnly = True
        Me.rtbCard1O1.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.rtbCard1O1.Size = New System.Drawing.Size(19, 19)
        Me.rtbCard1O1.TabIndex = 62
        Me.rtbCard1O1.TabStop = False
        Me.rtbCard1O1.Text = "73"
        Me.rtbCard1O1.WordWrap = False
        '
        'rtbCard1O2
        '
        Me.rtbCard1O2.BackColor = System.Drawing.SystemColors.ControlDark
        Me.rtbCard1O2.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.rtbCard1O2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rtbCard1O2.ForeColor = System.Drawing.SystemColors.Window
        Me.rtbCard1O2.Location = New System.Drawing.Point(83, 63)
        Me.rtbCard1O2.MaxLength = 2
        Me.rtbCard1O2.Multiline = False
        Me.rtbCard1O2.Name = "rtbCard1O2"
        Me.rtbCard1O2.ReadOnly = True
        Me.rtbCard1O2.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.rtbCard1O2.Size = New System.Drawing.Size(19, 19)
        Me.rtbCard1O2.TabIndex = 67
        Me.rtbCard1O2.TabStop = False
        Me.rtbCard1O2.Text = "61"
        Me.rtbCard1O2.WordWrap = False
        '
        'rtbCard1G2
        '
        Me.rtbCard1G2.BackColor = System.Drawing.SystemColors.ControlDark
        Me.rtbCard1G2.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.rtbCard1G2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rtbCard1G2.ForeColor = System.Drawing.SystemColors.Window
        Me.rtbCard1G2.Location = New System.Drawing.Point(65, 63)
        Me.rtbCard1G2.MaxLength = 2
        Me.rtbCard1G2.Multiline = False
        Me.rtbCard1G2.Name = "rtbCard1G2"
        Me.rtbCard1G2.ReadOnly = True
        Me.rtbCard1G2.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.rtbCard1G2.Size = New System.Drawing.Size(19, 19)
        Me.rtbCard1G2.TabIndex = 66
        Me.rtbCard1G2.TabStop = False
        Me.rtbCard1G2.Text = "57"
        Me.rtbCard1G2.WordWrap = False
        '
        'rtbCard1N2
        '
        Me.rtbCard1N2.BackColor = System.Drawing.SystemColors.ControlDark
        Me.rtbCard1N2.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.rtbCard1N2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rtbCard1N2.ForeColor = System.Drawing.SystemColors.Window
        Me.rtbCard1N2.Location = New System.Drawing.Point(47, 63)
        Me.rtbCard1N2.MaxLength = 2
        Me.rtbCard1N2.Multiline = False
        Me.rtbCard1N2.Name = "rtbCard1N2"
        Me.rtbCard1N2.ReadOnly = True
        Me.rtbCard1N2.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.rtbCard1N2.Size = New System.Drawing.Size(19, 19)
        Me.rtbCard1N2.TabIndex = 65
        Me.rtbCard1N2.TabStop = False
        Me.rtbCard1N2.Text = "38"
        Me.rtbCard1N2.WordWrap = False
        '
        'rtbCard1I2
        '
        Me.rtbCard1I2.BackColor = System.Drawing.SystemColors.ControlDark
        Me.rtbCard1I2.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.rtbCard1I2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rtbCard1I2.ForeColor = System.Drawing.SystemColors.Window
        Me.rtbCard1I2.Location = New System.Drawing.Point(29, 63)
        Me.rtbCard1I2.MaxLength = 2
        Me.rtbCard1I2.Multiline = False
        Me.rtbCard1I2.Name = "rtbCard1I2"
        Me.rtbCard1I2.ReadOnly = True
        Me.rtbCard1I2.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.rtbCard1I2.Size = New System.Drawing.Size(19, 19)
        Me.rtbCard1I2.TabIndex = 64
        Me.rtbCard1I2.TabStop = False
        Me.rtbCard1I2.Text = "17"
        Me.rtbCard1I2.WordWrap = False
        '
        'rtbCard1B2
        '
        Me.rtbCard1B2.BackColor = System.Drawing.SystemColors.ControlDark
        Me.rtbCard1B2.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.rtbCard1B2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rtbCard1B2.ForeColor = System.Drawing.SystemColors.Window
        Me.rtbCard1B2.Location = New System.Drawing.Point(11, 63)
        Me.rtbCard1B2.MaxLength = 2
        Me.rtbCard1B2.Multiline = False
        Me.rtbCard1B2.Name = "rtbCard1B2"
        Me.rtbCard1B2.ReadOnly = True
        Me.rtbCard1B2.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.rtbCard1B2.Size = New System.Drawing.Size(19, 19)
        Me.rtbCard1B2.TabIndex = 63
        Me.rtbCard1B2.TabStop = False
        Me.rtbCard1B2.Text = "14"
        Me.rtbCard1B2.WordWrap = False
        '
        'rtbCard1O4
        '
        Me.rtbCard1O4.BackColor = System.Drawing.SystemColors.ControlDark
        Me.rtbCard1O4.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.rtbCard1O4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rtbCard1O4.ForeColor = System.Drawing.SystemColors.Window
        Me.rtbCard1O4.Location = New System.Drawing.Point(83, 99)
        Me.rtbCard1O4.MaxLength = 2
        Me.rtbCard1O4.Multiline = False
        Me.rtbCard1O4.Name = "rtbCard1O4"
        Me.rtbCard1O4.ReadOnly = True
        Me.rtbCard1O4.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.rtbCard1O4.Size = New System.Drawing.Size(19, 19)
        Me.rtbCard1O4.TabIndex = 77
        Me.rtbCard1O4.TabStop = False
        Me.rtbCard1O4.Text = "62"
        Me.rtbCard1O4.WordWrap = False
        '
        'rtbCard1G4
        '
        Me.rtbCard1G4.BackColor = System.Drawing.SystemColors.ControlDark
        Me.rtbCard1G4.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.rtbCard1G4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rtbCard1G4.ForeColor = System.Drawing.SystemColors.Window
        Me.rtbCard1G4.Location = New System.Drawing.Point(65, 99)
        Me.rtbCard1G4.MaxLength = 2
        Me.rtbCard1G4.Multiline = False
        Me.rtbCard1G4.Name = "rtbCard1G4"
        Me.rtbCard1G4.ReadOnly = True
        Me.rtbCard1G4.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.rtbCard1G4.Size = New System.Drawing.Size(19, 19)
        Me.rtbCard1G4.TabIndex = 76
        Me.rtbCard1G4.TabStop = False
        Me.rtbCard1G4.Text = "51"
        Me.rtbCard1G4.WordWrap = False
        '
        'rtbCard1N4
        '
        Me.rtbCard1N4.BackColor = System.Drawing.SystemColors.ControlDark
        Me.rtbCard1N4.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.rtbCard1N4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rtbCard1N4.ForeColor = System.Drawing.SystemColors.Window
        Me.rtbCard1N4.Location = New System.Drawing.Point(47, 99)
        Me.rtbCard1N4.MaxLength = 2
        Me.rtbCard1N4.Multiline = False
        Me.rtbCard1N4.Name = "rtbCard1N4"
        Me.rtbCard1N4.ReadOnly = True
        Me.rtbCard1N4.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.rtbCard1N4.Size = New System.Drawing.Size(19, 19)
        Me.rtbCard1N4.TabIndex = 75
        Me.rtbCard1N4.TabStop = False
        Me.rtbCard1N4.Text = "43"
        Me.rtbCard1N4.WordWrap = False
        '
        'rtbCard1I4
        '
        Me.rtbCard1I4.BackColor = System.Drawing.SystemColors.ControlDark
        Me.rtbCard1I4.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.rtbCard1I4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rtbCard1I4.ForeColor = System.Drawing.SystemColors.Window
        Me.rtbCard1I4.Location = New System.Drawing.Point(29, 99)
        Me.rtbCard1I4.MaxLength = 2
        Me.rtbCard1I4.Multiline = False
        Me.rtbCard1I4.Name = "rtbCard1I4"
        Me.rtbCard1I4.ReadOnly = True
        Me.rtbCard1I4.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.rtbCard1I4.Size = New System.Drawing.Size(19, 19)
        Me.rtbCard1I4.TabIndex = 74
        Me.rtbCard1I4.TabStop = False
        Me.rtbCard1I4.Text = "32"
        Me.rtbCard1I4.WordWrap = False
        '
        'rtbCard1B4
        '
        Me.rtbCard1B4.BackColor = System.Drawing.SystemColors.ControlDark
        Me.rtbCard1B4.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.rtbCard1B4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rtbCard1B4.ForeColor = System.Drawing.SystemColors.Window
        Me.rtbCard1B4.Location = New System.Drawing.Point(11, 99)
        Me.rtbCard1B4.MaxLength = 2
        Me.rtbCard1B4.Multiline = False
        Me.rtbCard1B4.Name = "rtbCard1B4"
        Me.rtbCard1B4.ReadOnly = True
        Me.rtbCard1B4.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.rtbCard1B4.Size = New System.Drawing.Size(19, 19)
        Me.rtbCard1B4.TabIndex = 73
        Me.rtbCard1B4.TabStop = False
        Me.rtbCard1B4.Text = "11"
        Me.rtbCard1B4.WordWrap = False
        '
        'rtbCard1O3
        '
        Me.rtbCard1O3.BackColor = System.Drawing.SystemColors.ControlDark
        Me.rtbCard1O3.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.rtbCard1O3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rtbCard1O3.ForeColor = System.Drawing.SystemColors.Window
        Me.rtbCard1O3.Location = New System.Drawing.Point(83, 81)
        Me.rtbCard1O3.MaxLength = 2
        Me.rtbCard1O3.Multiline = False
        Me.rtbCard1O3.Name = "rtbCard1O3"
        Me.rtbCard1O3.ReadOnly = True
        Me.rtbCard1O3.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.rtbCard1O3.Size = New System.Drawing.Size(19, 19)
        Me.rtbCard1O3.TabIndex = 72
        Me.rtbCard1O3.TabStop = False
        Me.rtbCard1O3.Text = "70"
        Me.rtbCard1O3.WordWrap = False
        '
        'rtbCard1G3
        '
        Me.rtbCard1G3.BackColor = System.Drawing.SystemColors.ControlDark
        Me.rtbCard1G3.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.rtbCard1G3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rtbCard1G3.ForeColor = System.Drawing.SystemColors.Window
        Me.rtbCard1G3.Location = New System.Drawing.Point(65, 81)
        Me.rtbCard1G3.MaxLength = 2
        Me.rtbCard1G3.Multiline = False
        Me.rtbCard1G3.Name = "rtbCard1G3"
        Me.rtbCard1G3.ReadOnly = True
        Me.rtbCard1G3.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.rtbCard1G3.Size = New System.Drawing.Size(19, 19)
        Me.rtbCard1G3.TabIndex = 71
        Me.rtbCard1G3.TabStop = False
        Me.rtbCard1G3.Text = "60"
        Me.rtbCard1G3.WordWrap = False
        '
        'rtbCard1N3
        '
        Me.rtbCard1N3.BackColor = System.Drawing.Color.Red
        Me.rtbCard1N3.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.rtbCard1N3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rtbCard1N3.ForeColor = System.Drawing.Color.Red
        Me.rtbCard1N3.Location = New System.Drawing.Point(47, 81)
        Me.rtbCard1N3.MaxLength = 2
        Me.rtbCard1N3.Multiline = False
        Me.rtbCard1N3.Name = "rtbCard1N3"
        Me.rtbCard1N3.ReadOnly = True
        Me.rtbCard1N3.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.rtbCard1N3.Size = New System.Drawing.Size(19, 19)
        Me.rtbCard1N3.TabIndex = 70
        Me.rtbCard1N3.TabStop = False
        Me.rtbCard1N3.Text = "99"
        Me.rtbCard1N3.WordWrap = False
        '
        'rtbCard1I3
        '
        Me.rtbCard1I3.BackColor = System.Drawing.SystemColors.ControlDark
        Me.rtbCard1I3.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.rtbCard1I3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rtbCard1I3.ForeColor = System.Drawing.SystemColors.Window
        Me.rtbCard1I3.Location = New System.Drawing.Point(29, 81)
        Me.rtbCard1I3.MaxLength = 2
        Me.rtbCard1I3.Multiline = False
        Me.rtbCard1I3.Name = "rtbCard1I3"
        Me.rtbCard1I3.ReadOnly = True
        Me.rtbCard1I3.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.rtbCard1I3.Size = New System.Drawing.Size(19, 19)
        Me.rtbCard1I3.TabIndex = 69
        Me.rtbCard1I3.TabStop = False
        Me.rtbCard1I3.Text = "21"
        Me.rtbCard1I3.WordWrap = False
        '
        'rtbCard1B3
        '
        Me.rtbCard1B3.BackColor = System.Drawing.SystemColors.ControlDark
        Me.rtbCard1B3.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.rtbCard1B3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rtbCard1B3.ForeColor = System.Drawing.SystemColors.Window
        Me.rtbCard1B3.Location = New System.Drawing.Point(11, 81)
        Me.rtbCard1B3.MaxLength = 2
        Me.rtbCard1B3.Multiline = False
        Me.rtbCard1B3.Name = "rtbCard1B3"
        Me.rtbCard1B3.ReadOnly = True
        Me.rtbCard1B3.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.rtbCard1B3.Size = New System.Drawing.Size(19, 19)
        Me.rtbCard1B3.TabIndex = 68
        Me.rtbCard1B3.TabStop = False
        Me.rtbCard1B3.Text = "06"
        Me.rtbCard1B3.WordWrap = False
        '
        'rtbCard1O5
        '
        Me.rtbCard1O5.BackColor = System.Drawing.SystemColors.ControlDark
        Me.rtbCard1O5.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.rtbCard1O5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rtbCard1O5.ForeColor = System.Drawing.SystemColors.Window
        Me.rtbCard1O5.Location = New System.Drawing.Point(83, 117)
        Me.rtbCard1O5.MaxLength = 2
        Me.rtbCard1O5.Multiline = False
        Me.rtbCard1O5.Name = "rtbCard1O5"
        Me.rtbCard1O5.ReadOnly = True
        Me.rtbCard1O5.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.rtbCard1O5.Size = New System.Drawing.Size(19, 19)
        Me.rtbCard1O5.TabIndex = 82
        Me.rtbCard1O5.TabStop = False
        Me.rtbCard1O5.Text = "75"
        Me.rtbCard1O5.WordWrap = False
        '
        'rtbCard1G5
        '
        Me.rtbCard1G5.BackColor = System.Drawing.SystemColors.ControlDark
        Me.rtbCard1G5.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.rtbCard1G5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rtbCard1G5.ForeColor = System.Drawing.SystemColors.Window
        Me.rtbCard1G5.Location = New System.Drawing.Point(65, 117)
        Me.rtbCard1G5.MaxLength = 2
        Me.rtbCard1G5.Multiline = False
        Me.rtbCard1G5.Name = "rtbCard1G5"
        Me.rtbCard1G5.ReadOnly = True
        Me.rtbCard1G5.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.rtbCard1G5.Size = New System.Drawing.Size(19, 19)
        Me.rtbCard1G5.TabIndex = 81
        Me.rtbCard1G5.TabStop = False
        Me.rtbCard1G5.Text = "45"
        Me.rtbCard1G5.WordWrap = False
        '
        'rtbCard1N5
        '
        Me.rtbCard1N5.BackColor = System.Drawing.SystemColors.ControlDark
        Me.rtbCard1N5.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.rtbCard1N5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rtbCard1N5.ForeColor = System.Drawing.SystemColors.Window
        Me.rtbCard1N5.Location = New System.Drawing.Point(47, 117)
        Me.rtbCard1N5.MaxLength = 2
        Me.rtbCard1N5.Multiline = False
        Me.rtbCard1N5.Name = "rtbCard1N5"
        Me.rtbCard1N5.ReadOnly = True
        Me.rtbCard1N5.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.rtbCard1N5.Size = New System.Drawing.Size(19, 19)
        Me.rtbCard1N5.TabIndex = 80
        Me.rtbCard1N5.TabStop = False
        Me.rtbCard1N5.Text = "33"
        Me.rtbCard1N5.WordWrap = False
        '
        'rtbCard1I5
        '
        Me.rtbCard1I5.BackColor = System.Drawing.SystemColors.ControlDark
        Me.rtbCard1I5.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.rtbCard1I5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rtbCard1I5.ForeColor = System.Drawing.SystemColors.Window
        Me.rtbCard1I5.Location = New System.Drawing.Point(29, 117)
        Me.rtbCard1I5.MaxLength = 2
        Me.rtbCard1I5.Multiline = False
        Me.rtbCard1I5.Name = "rtbCard1I5"
        Me.rtbCard1I5.ReadOnly = True
        Me.rtbCard1I5.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.rtbCard1I5.Size = New System.Drawing.Size(19, 19)
        Me.rtbCard1I5.TabIndex = 79
        Me.rtbCard1I5.TabStop = False
        Me.rtbCard1I5.Text = "19"
        Me.rtbCard1I5.WordWrap = False
        '
        'rtbCard1B5
        '
        Me.rtbCard1B5.BackColor = System.Drawing.SystemColors.ControlDark
        Me.rtbCard1B5.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.rtbCard1B5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rtbCard1B5.ForeColor = System.Drawing.SystemColors.Window
        Me.rtbCard1B5.Location = New System.Drawing.Point(11, 117)
        Me.rtbCard1B5.MaxLength = 2
        Me.rtbCard1B5.Multiline = False
        Me.rtbCard1B5.Name = "rtbCard1B5"
        Me.rtbCard1B5.ReadOnly = True
        Me.rtbCard1B5.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.rtbCard1B5.Size = New System.Drawing.Size(19, 19)
        Me.rtbCard1B5.TabIndex = 78
        Me.rtbCard1B5.TabStop = False
        Me.rtbCard1B5.Text = "03"
        Me.rtbCard1B5.WordWrap = False
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.MediumSlateBlue
        Me.Label2.Location = New System.Drawing.Point(48, 27)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(0, 13)
        Me.Label2.TabIndex = 83
        '
        'lblCard1I
        '
        Me.lblCard1I.AutoSize = True
        Me.lblCard1I.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCard1I.ForeColor = System.Drawing.Color.MediumSlateBlue
        Me.lblCard1I.Location = New System.Drawing.Point(32, 29)
        Me.lblCard1I.Name = "lblCard1I"
        Me.lblCard1I.Size = New System.Drawing.Size(13, 13)
        Me.lblCard1I.TabIndex = 84
        Me.lblCard1I.Text = "I"
        '
        'lblCard1N
        '
        Me.lblCard1N.AutoSize = True
        Me.lblCard1N.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCard1N.ForeColor = System.Drawing.Color.MediumSlateBlue
        Me.lblCard1N.Location = New System.Drawing.Point(48, 29)
        Me.lblCard1N.Name = "lblCard1N"
        Me.lblCard1N.Size = New System.Drawing.Size(16, 13)
        Me.lblCard1N.TabIndex = 85
        Me.lblCard1N.Text = "N"
        '
        'lblCard1G
        '
        Me.lblCard1G.AutoSize = True
        Me.lblCard1G.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCard1G.ForeColor = System.Drawing.Color.MediumSlateBlue
        Me.lblCard1G.Location = New System.Drawing.Point(65, 29)
        Me.lblCard1G.Name = "lblCard1G"
        Me.lblCard1G.Size = New System.Drawing.Size(16, 13)
        Me.lblCard1G.TabIndex = 86
        Me.lblCard1G.Text = "G"
        '
        'lblCard1O
        '
        Me.lblCard1O.AutoSize = True
        Me.lblCard1O.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCard1O.ForeColor = System.Drawing.Color.MediumSlateBlue
        Me.lblCard1O.Location = New System.Drawing.Point(84, 29)
        Me.lblCard1O.Name = "lblCard1O"
        Me.lblCard1O.Size = New System.Drawing.Size(16, 13)
        Me.lblCard1O.TabIndex = 87
        Me.lblCard1O.Text = "O"
        '
        'lblRegisterCard1
        '
        Me.lblRegisterCard1.AutoSize = True
        Me.lblRegisterCard1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblRegisterCard1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRegisterCard1.ForeColor = System.Drawing.SystemColors.Window
        Me.lblRegisterCard1.Location = New System.Drawing.Point(8, 139)
        Me.lblRegisterCard1.Name = "lblRegisterCard1"
        Me.lblRegisterCard1.Size = New System.Drawing.Size(92, 14)
        Me.lblRegisterCard1.TabIndex = 95
        Me.lblRegisterCard1.Text = "Register Card 1"
        '
        'btnBingo
        '
        Me.btnBingo.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnBingo.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBingo.Location = New System.Drawing.Point(11, 164)
        Me.btnBingo.Name = "btnBingo"
        Me.btnBingo.Size = New System.Drawing.Size(91, 23)
        Me.btnBingo.TabIndex = 89
        Me.btnBingo.Text = "BINGO"
        Me.btnBingo.UseVisualStyleBackColor = True
        '
        'btnJackpot
        '
        Me.btnJackpot.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnJackpot.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnJackpot.Location = New System.Drawing.Point(111, 164)
        Me.btnJackpot.Name = "btnJackpot"
        Me.btnJackpot.Size = New System.Drawing.Size(91, 23)
        Me.btnJackpot.TabIndex = 90
        Me.btnJackpot.Text = "JACKPOT"
        Me.btnJackpot.UseVisualStyleBackColor = True
        '
        'lblRegisterCard2
        '
        Me.lblRegisterCard2.AutoSize = True
        Me.lblRegisterCard2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblRegisterCard2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRegisterCard2.ForeColor = System.Drawing.SystemColors.Window
        Me.lblRegisterCard2.Location = New System.Drawing.Point(106, 139)
        Me.lblRegisterCard2.Name = "lblRegisterCard2"
        Me.lblRegisterCard2.Size = New System.Drawing.Size(92, 14)
        Me.lblRegisterCard2.TabIndex = 96
        Me.lblRegisterCard2.Text = "Register Card 2"
        '
        'lblCard2O
        '
        Me.lblCard2O.AutoSize = True
        Me.lblCard2O.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCard2O.ForeColor = System.Drawing.Color.MediumSlateBlue
        Me.lblCard2O.Location = New System.Drawing.Point(182, 29)
        Me.lblCard2O.Name = "lblCard2O"
        Me.lblCard2O.Size = New System.Drawing.Size(16, 13)
        Me.lblCard2O.TabIndex = 121
        Me.lblCard2O.Text = "O"
        '
        'lblCard2G
        '
        Me.lblCard2G.AutoSize = True
        Me.lblCard2G.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCard2G.ForeColor = System.Drawing.Color.MediumSlateBlue
        Me.lblCard2G.Location = New System.Drawing.Point(163, 29)
        Me.lblCard2G.Name = "lblCard2G"
        Me.lblCard2G.Size = New System.Drawing.Size(16, 13)
        Me.lblCard2G.TabIndex = 120
        Me.lblCard2G.Text = "G"
        '
        'lblCard2N
        '
        Me.lblCard2N.AutoSize = True
        Me.lblCard2N.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCard2N.ForeColor = System.Drawing.Color.MediumSlateBlue
        Me.lblCard2N.Location = New System.Drawing.Point(145, 29)
        Me.lblCard2N.Name = "lblCard2N"
        Me.lblCard2N.Size = New System.Drawing.Size(16, 13)
        Me.lblCard2N.TabIndex = 119
        Me.lblCard2N.Text = "N"
        '
        'lblCard2I
        '
        Me.lblCard2I.AutoSize = True
        Me.lblCard2I.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCard2I.ForeColor = System.Drawing.Color.MediumSlateBlue
        Me.lblCard2I.Location = New System.Drawing.Point(130, 29)
        Me.lblCard2I.Name = "lblCard2I"
        Me.lblCard2I.Size = New System.Drawing.Size(13, 13)
        Me.lblCard2I.TabIndex = 118
        Me.lblCard2I.Text = "I"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.Color.MediumSlateBlue
        Me.Label13.Location = New System.Drawing.Point(146, 27)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(0, 13)
        Me.Label13.TabIndex = 117
        '
        'rtbCard2O5
        '
        Me.rtbCard2O5.BackColor = System.Drawing.SystemColors.ControlDark
        Me.rtbCard2O5.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.rtbCard2O5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rtbCard2O5.ForeColor = System.Drawing.SystemColors.Window
        Me.rtbCard2O5.Location = New System.Drawing.Point(181, 117)
        Me.rtbCard2O5.MaxLength = 2
        Me.rtbCard2O5.Multiline = False
        Me.rtbCard2O5.Name = "rtbCard2O5"
        Me.rtbCard2O5.ReadOnly = True
        Me.rtbCard2O5.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.rtbCard2O5.Size = New System.Drawing.Size(19, 19)
        Me.rtbCard2O5.TabIndex = 116
        Me.rtbCard2O5.TabStop = False
        Me.rtbCard2O5.Text = "64"
        Me.rtbCard2O5.WordWrap = False
        '
        'rtbCard2G5
        '
        Me.rtbCard2G5.BackColor = System.Drawing.SystemColors.ControlDark
        Me.rtbCard2G5.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.rtbCard2G5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rtbCard2G5.ForeColor = System.Drawing.SystemColors.Window
        Me.rtbCard2G5.Location = New System.Drawing.Point(163, 117)
        Me.rtbCard2G5.MaxLength = 2
        Me.rtbCard2G5.Multiline = False
        Me.rtbCard2G5.Name = "rtbCard2G5"
        Me.rtbCard2G5.ReadOnly = True
        Me.rtbCard2G5.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.rtbCard2G5.Size = New System.Drawing.Size(19, 19)
        Me.rtbCard2G5.TabIndex = 115
        Me.rtbCard2G5.TabStop = False
        Me.rtbCard2G5.Text = "53"
        Me.rtbCard2G5.WordWrap = False
        '
        'rtbCard2N5
        '
        Me.rtbCard2N5.BackColor = System.Drawing.SystemColors.ControlDark
        Me.rtbCard2N5.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.rtbCard2N5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rtbCard2N5.ForeColor = System.Drawing.SystemColors.Window
        Me.rtbCard2N5.Location = New System.Drawing.Point(145, 117)
        Me.rtbCard2N5.MaxLength = 2
        Me.rtbCard2N5.Multiline = False
        Me.rtbCard2N5.Name = "rtbCard2N5"
        Me.rtbCard2N5.ReadOnly = True
        Me.rtbCard2N5.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.rtbCard2N5.Size = New System.Drawing.Size(19, 19)
        Me.rtbCard2N5.TabIndex = 114
        Me.rtbCard2N5.TabStop = False
        Me.rtbCard2N5.Text = "44"
        Me.rtbCard2N5.WordWrap = False
        '
        'rtbCard2I5
        '
        Me.rtbCard2I5.BackColor = System.Drawing.SystemColors.ControlDark
        Me.rtbCard2I5.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.rtbCard2I5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rtbCard2I5.ForeColor = System.Drawing.SystemColors.Window
        Me.rtbCard2I5.Location = New System.Drawing.Point(127, 117)
        Me.rtbCard2I5.MaxLength = 2
        Me.rtbCard2I5.Multiline = False
        Me.rtbCard2I5.Name = "rtbCard2I5"
        Me.rtbCard2I5.ReadOnly = True
        Me.rtbCard2I5.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.rtbCard2I5.Size = New System.Drawing.Size(19, 19)
        Me.rtbCard2I5.TabIndex = 113
        Me.rtbCard2I5.TabStop = False
        Me.rtbCard2I5.Text = "21"
        Me.rtbCard2I5.WordWrap = False
        '
        'rtbCard2B5
        '
        Me.rtbCard2B5.BackColor = System.Drawing.SystemColors.ControlDark
        Me.rtbCard2B5.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.rtbCard2B5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rtbCard2B5.ForeColor = System.Drawing.SystemColors.Window
        Me.rtbCard2B5.Location = New System.Drawing.Point(109, 117)
        Me.rtbCard2B5.MaxLength = 2
        Me.rtbCard2B5.Multiline = False
        Me.rtbCard2B5.Name = "rtbCard2B5"
        Me.rtbCard2B5.ReadOnly = True
        Me.rtbCard2B5.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.rtbCard2B5.Size = New System.Drawing.Size(19, 19)
        Me.rtbCard2B5.TabIndex = 112
        Me.rtbCard2B5.TabStop = False
        Me.rtbCard2B5.Text = "05"
        Me.rtbCard2B5.WordWrap = False
        '
        'rtbCard2O4
        '
        Me.rtbCard2O4.BackColor = System.Drawing.SystemColors.ControlDark
        Me.rtbCard2O4.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.rtbCard2O4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rtbCard2O4.ForeColor = System.Drawing.SystemColors.Window
        Me.rtbCard2O4.Location = New System.Drawing.Point(181, 99)
        Me.rtbCard2O4.MaxLength = 2
        Me.rtbCard2O4.Multiline = False
        Me.rtbCard2O4.Name = "rtbCard2O4"
        Me.rtbCard2O4.ReadOnly = True
        Me.rtbCard2O4.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.rtbCard2O4.Size = New System.Drawing.Size(19, 19)
        Me.rtbCard2O4.TabIndex = 111
        Me.rtbCard2O4.TabStop = False
        Me.rtbCard2O4.Text = "67"
        Me.rtbCard2O4.WordWrap = False
        '
        'rtbCard2G4
        '
        Me.rtbCard2G4.BackColor = System.Drawing.SystemColors.ControlDark
        Me.rtbCard2G4.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.rtbCard2G4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rtbCard2G4.ForeColor = System.Drawing.SystemColors.Window
        Me.rtbCard2G4.Location = New System.Drawing.Point(163, 99)
        Me.rtbCard2G4.MaxLength = 2
        Me.rtbCard2G4.Multiline = False
        Me.rtbCard2G4.Name = "rtbCard2G4"
        Me.rtbCard2G4.ReadOnly = True
        Me.rtbCard2G4.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.rtbCard2G4.Size = New System.Drawing.Size(19, 19)
        Me.rtbCard2G4.TabIndex = 110
        Me.rtbCard2G4.TabStop = False
        Me.rtbCard2G4.Text = "49"
        Me.rtbCard2G4.WordWrap = False
        '
        'rtbCard2N4
        '
        Me.rtbCard2N4.BackColor = System.Drawing.SystemColors.ControlDark
        Me.rtbCard2N4.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.rtbCard2N4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rtbCard2N4.ForeColor = System.Drawing.SystemColors.Window
        Me.rtbCard2N4.Location = New System.Drawing.Point(145, 99)
        Me.rtbCard2N4.MaxLength = 2
        Me.rtbCard2N4.Multiline = False
        Me.rtbCard2N4.Name = "rtbCard2N4"
        Me.rtbCard2N4.ReadOnly = True
        Me.rtbCard2N4.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.rtbCard2N4.Size = New System.Drawing.Size(19, 19)
        Me.rtbCard2N4.TabIndex = 109
        Me.rtbCard2N4.TabStop = False
        Me.rtbCard2N4.Text = "34"
        Me.rtbCard2N4.WordWrap = False
        '
        'rtbCard2I4
        '
        Me.rtbCard2I4.BackColor = System.Drawing.SystemColors.ControlDark
        Me.rtbCard2I4.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.rtbCard2I4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rtbCard2I4.ForeColor = System.Drawing.SystemColors.Window
        Me.rtbCard2I4.Location = New System.Drawing.Point(127, 99)
        Me.rtbCard2I4.MaxLength = 2
        Me.rtbCard2I4.Multiline = False
        Me.rtbCard2I4.Name = "rtbCard2I4"
        Me.rtbCard2I4.ReadOnly = True
        Me.rtbCard2I4.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.rtbCard2I4.Size = New System.Drawing.Size(19, 19)
        Me.rtbCard2I4.TabIndex = 108
        Me.rtbCard2I4.TabStop = False
        Me.rtbCard2I4.Text = "30"
        Me.rtbCard2I4.WordWrap = False
        '
        'rtbCard2B4
        '
        Me.rtbCard2B4.BackColor = System.Drawing.SystemColors.ControlDark
        Me.rtbCard2B4.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.rtbCard2B4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rtbCard2B4.ForeColor = System.Drawing.SystemColors.Window
        Me.rtbCard2B4.Location = New System.Drawing.Point(109, 99)
        Me.rtbCard2B4.MaxLength = 2
        Me.rtbCard2B4.Multiline = False
        Me.rtbCard2B4.Name = "rtbCard2B4"
        Me.rtbCard2B4.ReadOnly = True
        Me.rtbCard2B4.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.rtbCard2B4.Size = New System.Drawing.Size(19, 19)
        Me.rtbCard2B4.TabIndex = 107
        Me.rtbCard2B4.TabStop = False
        Me.rtbCard2B4.Text = "10"
        Me.rtbCard2B4.WordWrap = False
        '
        'rtbCard2O3
        '
        Me.rtbCard2O3.BackColor = System.Drawing.SystemColors.ControlDark
        Me.rtbCard2O3.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.rtbCard2O3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rtbCard2O3.ForeColor = System.Drawing.SystemColors.Window
        Me.rtbCard2O3.Location = New System.Drawing.Point(181, 81)
        Me.rtbCard2O3.MaxLength = 2
        Me.rtbCard2O3.Multiline = False
        Me.rtbCard2O3.Name = "rtbCard2O3"
        Me.rtbCard2O3.ReadOnly = True
        Me.rtbCard2O3.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.rtbCard2O3.Size = New System.Drawing.Size(19, 19)
        Me.rtbCard2O3.TabIndex = 106
        Me.rtbCard2O3.TabStop = False
        Me.rtbCard2O3.Text = "71"
        Me.rtbCard2O3.WordWrap = False
        '
        'rtbCard2G3
        '
        Me.rtbCard2G3.BackColor = System.Drawing.SystemColors.ControlDark
        Me.rtbCard2G3.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.rtbCard2G3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rtbCard2G3.ForeColor = System.Drawing.SystemColors.Window
        Me.rtbCard2G3.Location = New System.Drawing.Point(163, 81)
        Me.rtbCard2G3.MaxLength = 2
        Me.rtbCard2G3.Multiline = False
        Me.rtbCard2G3.Name = "rtbCard2G3"
        Me.rtbCard2G3.ReadOnly = True
        Me.rtbCard2G3.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.rtbCard2G3.Size = New System.Drawing.Size(19, 19)
        Me.rtbCard2G3.TabIndex = 105
        Me.rtbCard2G3.TabStop = False
        Me.rtbCard2G3.Text = "46"
        Me.rtbCard2G3.WordWrap = False
        '
        'rtbCard2N3
        '
        Me.rtbCard2N3.BackColor = System.Drawing.Color.Red
        Me.rtbCard2N3.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.rtbCard2N3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rtbCard2N3.ForeColor = System.Drawing.Color.Red
        Me.rtbCard2N3.Location = New System.Drawing.Point(145, 81)
        Me.rtbCard2N3.MaxLength = 2
        Me.rtbCard2N3.Multiline = False
        Me.rtbCard2N3.Name = "rtbCard2N3"
        Me.rtbCard2N3.ReadOnly = True
        Me.rtbCard2N3.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.rtbCard2N3.Size = New System.Drawing.Size(19, 19)
        Me.rtbCard2N3.TabIndex = 104
        Me.rtbCard2N3.TabStop = False
        Me.rtbCard2N3.Text = "99"
        Me.rtbCard2N3.WordWrap = False
        '
        'rtbCard2I3
        '
        Me.rtbCard2I3.BackColor = System.Drawing.SystemColors.ControlDark
        Me.rtbCard2I3.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.rtbCard2I3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rtbCard2I3.ForeColor = System.Drawing.SystemColors.Window
        Me.rtbCard2I3.Location = New System.Drawing.Point(127, 81)
        Me.rtbCard2I3.MaxLength = 2
        Me.rtbCard2I3.Multiline = False
        Me.rtbCard2I3.Name = "rtbCard2I3"
        Me.rtbCard2I3.ReadOnly = True
        Me.rtbCard2I3.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.rtbCard2I3.Size = New System.Drawing.Size(19, 19)
        Me.rtbCard2I3.TabIndex = 103
        Me.rtbCard2I3.TabStop = False
        Me.rtbCard2I3.Text = "24"
        Me.rtbCard2I3.WordWrap = False
        '
        'rtbCard2B3
        '
        Me.rtbCard2B3.BackColor = System.Drawing.SystemColors.ControlDark
        Me.rtbCard2B3.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.rtbCard2B3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rtbCard2B3.ForeColor = System.Drawing.SystemColors.Window
        Me.rtbCard2B3.Location = New System.Drawing.Point(109, 81)
        Me.rtbCard2B3.MaxLength = 2
        Me.rtbCard2B3.Multiline = False
        Me.rtbCard2B3.Name = "rtbCard2B3"
        Me.rtbCard2B3.ReadOnly = True
        Me.rtbCard2B3.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.rtbCard2B3.Size = New System.Drawing.Size(19, 19)
        Me.rtbCard2B3.TabIndex = 102
        Me.rtbCard2B3.TabStop = False
        Me.rtbCard2B3.Text = "13"
        Me.rtbCard2B3.WordWrap = False
        '
        'rtbCard2O2
        '
        Me.rtbCard2O2.BackColor = System.Drawing.SystemColors.ControlDark
        Me.rtbCard2O2.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.rtbCard2O2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rtbCard2O2.ForeColor = System.Drawing.SystemColors.Window
        Me.rtbCard2O2.Location = New System.Drawing.Point(181, 63)
        Me.rtbCard2O2.MaxLength = 2
        Me.rtbCard2O2.Multiline = False
        Me.rtbCard2O2.Name = "rtbCard2O2"
        Me.rtbCard2O2.ReadOnly = True
        Me.rtbCard2O2.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.rtbCard2O2.Size = New System.Drawing.Size(19, 19)
        Me.rtbCard2O2.TabIndex = 101
        Me.rtbCard2O2.TabStop = False
        Me.rtbCard2O2.Text = "65"
        Me.rtbCard2O2.WordWrap = False
        '
        'rtbCard2G2
        '
        Me.rtbCard2G2.BackColor = System.Drawing.SystemColors.ControlDark
        Me.rtbCard2G2.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.rtbCard2G2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rtbCard2G2.ForeColor = System.Drawing.SystemColors.Window
        Me.rtbCard2G2.Location = New System.Drawing.Point(163, 63)
        Me.rtbCard2G2.MaxLength = 2
        Me.rtbCard2G2.Multiline = False
        Me.rtbCard2G2.Name = "rtbCard2G2"
        Me.rtbCard2G2.ReadOnly = True
        Me.rtbCard2G2.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.rtbCard2G2.Size = New System.Drawing.Size(19, 19)
        Me.rtbCard2G2.TabIndex = 100
        Me.rtbCard2G2.TabStop = False
        Me.rtbCard2G2.Text = "58"
        Me.rtbCard2G2.WordWrap = False
        '
        'rtbCard2N2
        '
        Me.rtbCard2N2.BackColor = System.Drawing.SystemColors.ControlDark
        Me.rtbCard2N2.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.rtbCard2N2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rtbCard2N2.ForeColor = System.Drawing.SystemColors.Window
        Me.rtbCard2N2.Location = New System.Drawing.Point(145, 63)
        Me.rtbCard2N2.MaxLength = 2
        Me.rtbCard2N2.Multiline = False
        Me.rtbCard2N2.Name = "rtbCard2N2"
        Me.rtbCard2N2.ReadOnly = True
        Me.rtbCard2N2.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.rtbCard2N2.Size = New System.Drawing.Size(19, 19)
        Me.rtbCard2N2.TabIndex = 99
        Me.rtbCard2N2.TabStop = False
        Me.rtbCard2N2.Text = "43"
        Me.rtbCard2N2.WordWrap = False
        '
        'rtbCard2I2
        '
        Me.rtbCard2I2.BackColor = System.Drawing.SystemColors.ControlDark
        Me.rtbCard2I2.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.rtbCard2I2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rtbCard2I2.ForeColor = System.Drawing.SystemColors.Window
        Me.rtbCard2I2.Location = New System.Drawing.Point(127, 63)
        Me.rtbCard2I2.MaxLength = 2
        Me.rtbCard2I2.Multiline = False
        Me.rtbCard2I2.Name = "rtbCard2I2"
        Me.rtbCard2I2.ReadOnly = True
        Me.rtbCard2I2.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.rtbCard2I2.Size = New System.Drawing.Size(19, 19)
        Me.rtbCard2I2.TabIndex = 98
        Me.rtbCard2I2.TabStop = False
        Me.rtbCard2I2.Text = "22"
        Me.rtbCard2I2.WordWrap = False
        '
        'rtbCard2B2
        '
        Me.rtbCard2B2.BackColor = System.Drawing.SystemColors.ControlDark
        Me.rtbCard2B2.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.rtbCard2B2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rtbCard2B2.ForeColor = System.Drawing.SystemColors.Window
        Me.rtbCard2B2.Location = New System.Drawing.Point(109, 63)
        Me.rtbCard2B2.MaxLength = 2
        Me.rtbCard2B2.Multiline = False
        Me.rtbCard2B2.Name = "rtbCard2B2"
        Me.rtbCard2B2.ReadOnly = True
        Me.rtbCard2B2.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.rtbCard2B2.Size = New System.Drawing.Size(19, 19)
        Me.rtbCard2B2.TabIndex = 97
        Me.rtbCard2B2.TabStop = False
        Me.rtbCard2B2.Text = "09"
        Me.rtbCard2B2.WordWrap = False
        '
        'rtbCard2O1
        '
        Me.rtbCard2O1.BackColor = System.Drawing.SystemColors.ControlDark
        Me.rtbCard2O1.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.rtbCard2O1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rtbCard2O1.ForeColor = System.Drawing.SystemColors.Window
        Me.rtbCard2O1.Location = New System.Drawing.Point(181, 45)
        Me.rtbCard2O1.MaxLength = 2
        Me.rtbCard2O1.Multiline = False
        Me.rtbCard2O1.Name = "rtbCard2O1"
        Me.rtbCard2O1.ReadOnly = True
        Me.rtbCard2O1.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.rtbCard2O1.Size = New System.Drawing.Size(19, 19)
        Me.rtbCard2O1.TabIndex = 96
        Me.rtbCard2O1.TabStop = False
        Me.rtbCard2O1.Text = "72"
        Me.rtbCard2O1.WordWrap = False
        '
        'rtbCard2G1
        '
        Me.rtbCard2G1.BackColor = System.Drawing.SystemColors.ControlDark
        Me.rtbCard2G1.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.rtbCard2G1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rtbCard2G1.ForeColor = System.Drawing.SystemColors.Window
        Me.rtbCard2G1.Location = New System.Drawing.Point(163, 45)
        Me.rtbCard2G1.MaxLength = 2
        Me.rtbCard2G1.Multiline = False
        Me.rtbCard2G1.Name = "rtbCard2G1"
        Me.rtbCard2G1.ReadOnly = True
        Me.rtbCard2G1.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.rtbCard2G1.Size = New System.Drawing.Size(19, 19)
        Me.rtbCard2G1.TabIndex = 95
        Me.rtbCard2G1.TabStop = False
        Me.rtbCard2G1.Text = "50"
        Me.rtbCard2G1.WordWrap = False
        '
        'rtbCard2N1
        '
        Me.rtbCard2N1.BackColor = System.Drawing.SystemColors.ControlDark
        Me.rtbCard2N1.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.rtbCard2N1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rtbCard2N1.ForeColor = System.Drawing.SystemColors.Window
        Me.rtbCard2N1.Location = New System.Drawing.Point(145, 45)
        Me.rtbCard2N1.MaxLength = 2
        Me.rtbCard2N1.Multiline = False
        Me.rtbCard2N1.Name = "rtbCard2N1"
        Me.rtbCard2N1.ReadOnly = True
        Me.rtbCard2N1.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.rtbCard2N1.Size = New System.Drawing.Size(19, 19)
        Me.rtbCard2N1.TabIndex = 94
        Me.rtbCard2N1.TabStop = False
        Me.rtbCard2N1.Text = "37"
        Me.rtbCard2N1.WordWrap = False
        '
        'rtbCard2I1
        '
        Me.rtbCard2I1.BackColor = System.Drawing.SystemColors.ControlDark
        Me.rtbCard2I1.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.rtbCard2I1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rtbCard2I1.ForeColor = System.Drawing.SystemColors.Window
        Me.rtbCard2I1.Location = New System.Drawing.Point(127, 45)
        Me.rtbCard2I1.MaxLength = 2
        Me.rtbCard2I1.Multiline = False
        Me.rtbCard2I1.Name = "rtbCard2I1"
        Me.rtbCard2I1.ReadOnly = True
        Me.rtbCard2I1.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.rtbCard2I1.Size = New System.Drawing.Size(19, 19)
        Me.rtbCard2I1.TabIndex = 93
        Me.rtbCard2I1.TabStop = False
        Me.rtbCard2I1.Text = "16"
        Me.rtbCard2I1.WordWrap = False
        '
        'rtbCard2B1
        '
        Me.rtbCard2B1.BackColor = System.Drawing.SystemColors.ControlDark
        Me.rtbCard2B1.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.rtbCard2B1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rtbCard2B1.ForeColor = System.Drawing.SystemColors.Window
        Me.rtbCard2B1.Location = New System.Drawing.Point(109, 45)
        Me.rtbCard2B1.MaxLength = 2
        Me.rtbCard2B1.Multiline = False
        Me.rtbCard2B1.Name = "rtbCard2B1"
        Me.rtbCard2B1.ReadOnly = True
        Me.rtbCard2B1.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.rtbCard2B1.Size = New System.Drawing.Size(19, 19)
        Me.rtbCard2B1.TabIndex = 92
        Me.rtbCard2B1.TabStop = False
        Me.rtbCard2B1.Text = "01"
        Me.rtbCard2B1.WordWrap = False
        '
        'lblCard2B
        '
        Me.lblCard2B.AutoSize = True
        Me.lblCard2B.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCard2B.ForeColor = System.Drawing.Color.MediumSlateBlue
        Me.lblCard2B.Location = New System.Drawing.Point(111, 29)
        Me.lblCard2B.Name = "lblCard2B"
        Me.lblCard2B.Size = New System.Drawing.Size(15, 13)
        Me.lblCard2B.TabIndex = 91
        Me.lblCard2B.Text = "B"
        '
        'ComboBoxBingoGame
        '
        Me.ComboBoxBingoGame.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ComboBoxBingoGame.DropDownHeight = 120
        Me.ComboBoxBingoGame.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxBingoGame.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxBingoGame.FormattingEnabled = True
        Me.ComboBoxBingoGame.IntegralHeight = False
    End Sub

End Class
