Partial Class Form1
    Inherits System.Windows.Forms.Form

    Friend WithEvents rtbCard6N4 As System.Windows.Forms.RichTextBox
    Friend WithEvents rtbCard6I4 As System.Windows.Forms.RichTextBox
    Friend WithEvents rtbCard6B4 As System.Windows.Forms.RichTextBox
    Friend WithEvents rtbCard6O3 As System.Windows.Forms.RichTextBox
    Friend WithEvents rtbCard6G3 As System.Windows.Forms.RichTextBox
    Friend WithEvents rtbCard6N3 As System.Windows.Forms.RichTextBox
    Friend WithEvents rtbCard6I3 As System.Windows.Forms.RichTextBox
    Friend WithEvents rtbCard6B3 As System.Windows.Forms.RichTextBox
    Friend WithEvents rtbCard6O2 As System.Windows.Forms.RichTextBox
    Friend WithEvents rtbCard6G2 As System.Windows.Forms.RichTextBox
    Friend WithEvents rtbCard6N2 As System.Windows.Forms.RichTextBox
    Friend WithEvents rtbCard6I2 As System.Windows.Forms.RichTextBox
    Friend WithEvents rtbCard6B2 As System.Windows.Forms.RichTextBox
    Friend WithEvents rtbCard6O1 As System.Windows.Forms.RichTextBox
    Friend WithEvents rtbCard6G1 As System.Windows.Forms.RichTextBox
    Friend WithEvents rtbCard6N1 As System.Windows.Forms.RichTextBox
    Friend WithEvents rtbCard6I1 As System.Windows.Forms.RichTextBox
    Friend WithEvents rtbCard6B1 As System.Windows.Forms.RichTextBox
    Friend WithEvents lblCard6B As System.Windows.Forms.Label
    Friend WithEvents lblRegisterCard10 As System.Windows.Forms.Label
    Friend WithEvents lblCard10O As System.Windows.Forms.Label
    Friend WithEvents lblCard10G As System.Windows.Forms.Label
    Friend WithEvents lblCard10N As System.Windows.Forms.Label
    Friend WithEvents lblCard10I As System.Windows.Forms.Label
    Friend WithEvents Label51 As System.Windows.Forms.Label
    Friend WithEvents rtbCard10O5 As System.Windows.Forms.RichTextBox
    Friend WithEvents rtbCard10G5 As System.Windows.Forms.RichTextBox
    Friend WithEvents rtbCard10N5 As System.Windows.Forms.RichTextBox
    Friend WithEvents rtbCard10I5 As System.Windows.Forms.RichTextBox
    Friend WithEvents rtbCard10B5 As System.Windows.Forms.RichTextBox
    Friend WithEvents rtbCard10O4 As System.Windows.Forms.RichTextBox
    Friend WithEvents rtbCard10G4 As System.Windows.Forms.RichTextBox
    Friend WithEvents rtbCard10N4 As System.Windows.Forms.RichTextBox
    Friend WithEvents rtbCard10I4 As System.Windows.Forms.RichTextBox
    Friend WithEvents rtbCard10B4 As System.Windows.Forms.RichTextBox
    Friend WithEvents rtbCard10O3 As System.Windows.Forms.RichTextBox
    Friend WithEvents rtbCard10G3 As System.Windows.Forms.RichTextBox
    Friend WithEvents rtbCard10N3 As System.Windows.Forms.RichTextBox
    Friend WithEvents rtbCard10I3 As System.Windows.Forms.RichTextBox
    Friend WithEvents rtbCard10B3 As System.Windows.Forms.RichTextBox
    Friend WithEvents rtbCard10O2 As System.Windows.Forms.RichTextBox
    Friend WithEvents rtbCard10G2 As System.Windows.Forms.RichTextBox
    Friend WithEvents rtbCard10N2 As System.Windows.Forms.RichTextBox
    Friend WithEvents rtbCard10I2 As System.Windows.Forms.RichTextBox
    Friend WithEvents rtbCard10B2 As System.Windows.Forms.RichTextBox

End Class
