Partial Class Form1
    Inherits System.Windows.Forms.Form

    Friend WithEvents ComboBoxJackpotGame As System.Windows.Forms.ComboBox
    Friend WithEvents btnActivateAutoMark As System.Windows.Forms.Button
    Friend WithEvents RichTextBox2 As System.Windows.Forms.RichTextBox
    Friend WithEvents lblHost As System.Windows.Forms.Label
    Friend WithEvents BlackToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BlueToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ClearCard1AndMaintainNumbersToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ClearCard1AndRegenerateNumbersToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ClearCard2AndMaintainNumbersToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ClearCard2AndRegenerateNumbersToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ClearCard3AndMaintainNumbersToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ClearCard3AndRegenerateNumbersToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ClearCard4AndMaintainNumbersToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ClearCard4AndRegenerateNumbersToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ClearCard5AndMaintainNumbersToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ClearCard5AndRegenerateNumbersToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ClearCard6AndMaintainNumbersToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ClearCard6AndRegenerateNumbersToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ClearCard7AndMaintainNumbersToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ClearCard7AndRegenerateNumbersToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ClearCard8AndMaintainNumbersToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ClearCard8AndRegenerateNumbersToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ClearCard9AndMaintainNumbersToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ClearCard9AndRegenerateNumbersToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ClearCard10AndMaintainNumbersToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ClearCard10AndRegenerateNumbersToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents lblRegisterCard3 As System.Windows.Forms.Label
    Friend WithEvents lblCard3O As System.Windows.Forms.Label
    Friend WithEvents lblCard3G As System.Windows.Forms.Label
    Friend WithEvents lblCard3N As System.Windows.Forms.Label
    Friend WithEvents lblCard3I As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents rtbCard3O5 As System.Windows.Forms.RichTextBox
    Friend WithEvents rtbCard3G5 As System.Windows.Forms.RichTextBox
    Friend WithEvents rtbCard3N5 As System.Windows.Forms.RichTextBox
    Friend WithEvents rtbCard3I5 As System.Windows.Forms.RichTextBox
    Friend WithEvents rtbCard3B5 As System.Windows.Forms.RichTextBox
    Friend WithEvents rtbCard3O4 As System.Windows.Forms.RichTextBox
    Friend WithEvents rtbCard3G4 As System.Windows.Forms.RichTextBox
    Friend WithEvents rtbCard3N4 As System.Windows.Forms.RichTextBox
    Friend WithEvents rtbCard3I4 As System.Windows.Forms.RichTextBox
End Class
