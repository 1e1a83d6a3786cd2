Partial Class Form1
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.FileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.LoadCardSetToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SaveCurrentCardSetToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.ExitToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ViewToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AlwaysOnTopToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.Show2CardsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Show6CardsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Show10CardsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator()
        Me.ColourThemeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.BlackToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.BlueToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GreenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OrangeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PurpleToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SettingsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HelpToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ClearCardsAndMaintainNumbersToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ClearCardsAndRegenerateNumbersToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.ClearToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ClearCard1AndMaintainNumbersToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ClearCard1AndRegenerateNumbersToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Card2ControlToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ClearCard2AndMaintainNumbersToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ClearCard2AndRegenerateNumbersToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Card3ControlToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ClearCard3AndMaintainNumbersToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ClearCard3AndRegenerateNumbersToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Card4ControlToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ClearCard4AndMaintainNumbersToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ClearCard4AndRegenerateNumbersToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Card5ControlToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ClearCard5AndMaintainNumbersToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ClearCard5AndRegenerateNumbersToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Card6ControlToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ClearCard6AndMaintainNumbersToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ClearCard6AndRegenerateNumbersToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Card7ControlToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ClearCard7AndMaintainNumbersToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ClearCard7AndRegenerateNumbersToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Card8ControlToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ClearCard8AndMaintainNumbersToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ClearCard8AndRegenerateNumbersToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Card9ControlToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ClearCard9AndMaintainNumbersToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ClearCard9AndRegenerateNumbersToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Card10ControlToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ClearCard10AndMaintainNumbersToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ClearCard10AndRegenerateNumbersToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HelpToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.AboutBingoCardToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator()
        Me.HowToPlayToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.lblCard1B = New System.Windows.Forms.Label()
        Me.rtbCard1B1 = New System.Windows.Forms.RichTextBox()
        Me.rtbCard1I1 = New System.Windows.Forms.RichTextBox()
        Me.rtbCard1N1 = New System.Windows.Forms.RichTextBox()
        Me.rtbCard1G1 = New System.Windows.Forms.RichTextBox()
        Me.rtbCard1O1 = New System.Windows.Forms.RichTextBox()
        Me.rtbCard1O2 = New System.Windows.Forms.RichTextBox()
        Me.rtbCard1G2 = New System.Windows.Forms.RichTextBox()
        Me.rtbCard1N2 = New System.Windows.Forms.RichTextBox()
        Me.rtbCard1I2 = New System.Windows.Forms.RichTextBox()
        Me.rtbCard1B2 = New System.Windows.Forms.RichTextBox()
        Me.rtbCard1O4 = New System.Windows.Forms.RichTextBox()
        Me.rtbCard1G4 = New System.Windows.Forms.RichTextBox()
        Me.rtbCard1N4 = New System.Windows.Forms.RichTextBox()
        Me.rtbCard1I4 = New System.Windows.Forms.RichTextBox()
        Me.rtbCard1B4 = New System.Windows.Forms.RichTextBox()
        Me.rtbCard1O3 = New System.Windows.Forms.RichTextBox()
        Me.rtbCard1G3 = New System.Windows.Forms.RichTextBox()
        Me.rtbCard1N3 = New System.Windows.Forms.RichTextBox()
        Me.rtbCard1I3 = New System.Windows.Forms.RichTextBox()
        Me.rtbCard1B3 = New System.Windows.Forms.RichTextBox()
        Me.rtbCard1O5 = New System.Windows.Forms.RichTextBox()
        Me.rtbCard1G5 = New System.Windows.Forms.RichTextBox()
        Me.rtbCard1N5 = New System.Windows.Forms.RichTextBox()
        Me.rtbCard1I5 = New System.Windows.Forms.RichTextBox()
        Me.rtbCard1B5 = New System.Windows.Forms.RichTextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.lblCard1I = New System.Windows.Forms.Label()
        Me.lblCard1N = New System.Windows.Forms.Label()
        Me.lblCard1G = New System.Windows.Forms.Label()
        Me.lblCard1O = New System.Windows.Forms.Label()
        Me.lblRegisterCard1 = New System.Windows.Forms.Label()
        Me.btnBingo = New System.Windows.Forms.Button()
        Me.btnJackpot = New System.Windows.Forms.Button()
        Me.lblRegisterCard2 = New System.Windows.Forms.Label()
        Me.lblCard2O = New System.Windows.Forms.Label()
        Me.lblCard2G = New System.Windows.Forms.Label()
        Me.lblCard2N = New System.Windows.Forms.Label()
        Me.lblCard2I = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.rtbCard2O5 = New System.Windows.Forms.RichTextBox()
        Me.rtbCard2G5 = New System.Windows.Forms.RichTextBox()
        Me.rtbCard2N5 = New System.Windows.Forms.RichTextBox()
        Me.rtbCard2I5 = New System.Windows.Forms.RichTextBox()
        Me.rtbCard2B5 = New System.Windows.Forms.RichTextBox()
        Me.rtbCard2O4 = New System.Windows.Forms.RichTextBox()
        Me.rtbCard2G4 = New System.Windows.Forms.RichTextBox()
        Me.rtbCard2N4 = New System.Windows.Forms.RichTextBox()
        Me.rtbCard2I4 = New System.Windows.Forms.RichTextBox()
        Me.rtbCard2B4 = New System.Windows.Forms.RichTextBox()
        Me.rtbCard2O3 = New System.Windows.Forms.RichTextBox()
        Me.rtbCard2G3 = New System.Windows.Forms.RichTextBox()
        Me.rtbCard2N3 = New System.Windows.Forms.RichTextBox()
        Me.rtbCard2I3 = New System.Windows.Forms.RichTextBox()
        Me.rtbCard2B3 = New System.Windows.Forms.RichTextBox()
        Me.rtbCard2O2 = New System.Windows.Forms.RichTextBox()
        Me.rtbCard2G2 = New System.Windows.Forms.RichTextBox()
        Me.rtbCard2N2 = New System.Windows.Forms.RichTextBox()
        Me.rtbCard2I2 = New System.Windows.Forms.RichTextBox()
        Me.rtbCard2B2 = New System.Windows.Forms.RichTextBox()
        Me.rtbCard2O1 = New System.Windows.Forms.RichTextBox()
        Me.rtbCard2G1 = New System.Windows.Forms.RichTextBox()
        Me.rtbCard2N1 = New System.Windows.Forms.RichTextBox()
        Me.rtbCard2I1 = New System.Windows.Forms.RichTextBox()
        Me.rtbCard2B1 = New System.Windows.Forms.RichTextBox()
        Me.lblCard2B = New System.Windows.Forms.Label()
        Me.ComboBoxBingoGame = New System.Windows.Forms.ComboBox()
        Me.lblBingoGame = New System.Windows.Forms.Label()
        Me.lblJackpotGame = New System.Windows.Forms.Label()
        Me.ComboBoxJackpotGame = New System.Windows.Forms.ComboBox()
        Me.btnActivateAutoMark = New System.Windows.Forms.Button()
        Me.RichTextBox2 = New System.Windows.Forms.RichTextBox()
        Me.lblHost = New System.Windows.Forms.Label()
        Me.lblRegisterCard3 = New System.Windows.Forms.Label()
        Me.lblCard3O = New System.Windows.Forms.Label()
        Me.lblCard3G = New System.Windows.Forms.Label()
        Me.lblCard3N = New System.Windows.Forms.Label()
        Me.lblCard3I = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.rtbCard3O5 = New System.Windows.Forms.RichTextBox()
        Me.rtbCard3G5 = New System.Windows.Forms.RichTextBox()
        Me.rtbCard3N5 = New System.Windows.Forms.RichTextBox()
        Me.rtbCard3I5 = New System.Windows.Forms.RichTextBox()
        Me.rtbCard3B5 = New System.Windows.Forms.RichTextBox()
        Me.rtbCard3O4 = New System.Windows.Forms.RichTextBox()
        Me.rtbCard3G4 = New System.Windows.Forms.RichTextBox()
        Me.rtbCard3N4 = New System.Windows.Forms.RichTextBox()
        Me.rtbCard3I4 = New System.Windows.Forms.RichTextBox()
        Me.rtbCard3B4 = New System.Windows.Forms.RichTextBox()
        Me.rtbCard3O3 = New System.Windows.Forms.RichTextBox()
        Me.rtbCard3G3 = New System.Windows.Forms.RichTextBox()
        Me.rtbCard3N3 = New System.Windows.Forms.RichTextBox()
        Me.rtbCard3I3 = New System.Windows.Forms.RichTextBox()
        Me.rtbCard3B3 = New System.Windows.Forms.RichTextBox()
        Me.rtbCard3O2 = New System.Windows.Forms.RichTextBox()
        Me.rtbCard3G2 = New System.Windows.Forms.RichTextBox()
        Me.rtbCard3N2 = New System.Windows.Forms.RichTextBox()
        Me.rtbCard3I2 = New System.Windows.Forms.RichTextBox()
        Me.rtbCard3B2 = New System.Windows.Forms.RichTextBox()
        Me.rtbCard3O1 = New System.Windows.Forms.RichTextBox()
        Me.rtbCard3G1 = New System.Windows.Forms.RichTextBox()
        Me.rtbCard3N1 = New System.Windows.Forms.RichTextBox()
        Me.rtbCard3I1 = New System.Windows.Forms.RichTextBox()
        Me.rtbCard3B1 = New System.Windows.Forms.RichTextBox()
        Me.lblCard3B = New System.Windows.Forms.Label()
        Me.lblRegisterCard4 = New System.Windows.Forms.Label()
        Me.lblCard4O = New System.Windows.Forms.Label()
        Me.lblCard4G = New System.Windows.Forms.Label()
        Me.lblCard4N = New System.Windows.Forms.Label()
        Me.lblCard4I = New System.Windows.Forms.Label()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.rtbCard4O5 = New System.Windows.Forms.RichTextBox()
        Me.rtbCard4G5 = New System.Windows.Forms.RichTextBox()
        Me.rtbCard4N5 = New System.Windows.Forms.RichTextBox()
        Me.rtbCard4I5 = New System.Windows.Forms.RichTextBox()
        Me.rtbCard4B5 = New System.Windows.Forms.RichTextBox()
        Me.rtbCard4O4 = New System.Windows.Forms.RichTextBox()
        Me.rtbCard4G4 = New System.Windows.Forms.RichTextBox()
        Me.rtbCard4N4 = New System.Windows.Forms.RichTextBox()
        Me.rtbCard4I4 = New System.Windows.Forms.RichTextBox()
        Me.rtbCard4B4 = New System.Windows.Forms.RichTextBox()
        Me.rtbCard4O3 = New System.Windows.Forms.RichTextBox()
        Me.rtbCard4G3 = New System.Windows.Forms.RichTextBox()
        Me.rtbCard4N3 = New System.Windows.Forms.RichTextBox()
        Me.rtbCard4I3 = New System.Windows.Forms.RichTextBox()
        Me.rtbCard4B3 = New System.Windows.Forms.RichTextBox()
        Me.rtbCard4O2 = New System.Windows.Forms.RichTextBox()
        Me.rtbCard4G2 = New System.Windows.Forms.RichTextBox()
        Me.rtbCard4N2 = New System.Windows.Forms.RichTextBox()
        Me.rtbCard4I2 = New System.Windows.Forms.RichTextBox()
        Me.rtbCard4B2 = New System.Windows.Forms.RichTextBox()
        Me.rtbCard4O1 = New System.Windows.Forms.RichTextBox()
        Me.rtbCard4G1 = New System.Windows.Forms.RichTextBox()
        Me.rtbCard4N1 = New System.Windows.Forms.RichTextBox()
        Me.rtbCard4I1 = New System.Windows.Forms.RichTextBox()
        Me.rtbCard4B1 = New System.Windows.Forms.RichTextBox()
        Me.lblCard4B = New System.Windows.Forms.Label()
        Me.lblRegisterCard5 = New System.Windows.Forms.Label()
        Me.lblCard5O = New System.Windows.Forms.Label()
        Me.lblCard5G = New System.Windows.Forms.Label()
        Me.lblCard5N = New System.Windows.Forms.Label()
        Me.lblCard5I = New System.Windows.Forms.Label()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.rtbCard5O5 = New System.Windows.Forms.RichTextBox()
        Me.rtbCard5G5 = New System.Windows.Forms.RichTextBox()
        Me.rtbCard5N5 = New System.Windows.Forms.RichTextBox()
        Me.rtbCard5I5 = New System.Windows.Forms.RichTextBox()
        Me.rtbCard5B5 = New System.Windows.Forms.RichTextBox()
        Me.rtbCard5O4 = New System.Windows.Forms.RichTextBox()
        Me.rtbCard5G4 = New System.Windows.Forms.RichTextBox()
        Me.rtbCard5N4 = New System.Windows.Forms.RichTextBox()
        Me.rtbCard5I4 = New System.Windows.Forms.RichTextBox()
        Me.rtbCard5B4 = New System.Windows.Forms.RichTextBox()
        Me.rtbCard5O3 = New System.Windows.Forms.RichTextBox()
        Me.rtbCard5G3 = New System.Windows.Forms.RichTextBox()
        Me.rtbCard5N3 = New System.Windows.Forms.RichTextBox()
        Me.rtbCard5I3 = New System.Windows.Forms.RichTextBox()
        Me.rtbCard5B3 = New System.Windows.Forms.RichTextBox()
        Me.rtbCard5O2 = New System.Windows.Forms.RichTextBox()
        Me.rtbCard5G2 = New System.Windows.Forms.RichTextBox()
        Me.rtbCard5N2 = New System.Windows.Forms.RichTextBox()
        Me.rtbCard5I2 = New System.Windows.Forms.RichTextBox()
        Me.rtbCard5B2 = New System.Windows.Forms.RichTextBox()
        Me.rtbCard5O1 = New System.Windows.Forms.RichTextBox()
        Me.rtbCard5G1 = New System.Windows.Forms.RichTextBox()
        Me.rtbCard5N1 = New System.Windows.Forms.RichTextBox()
        Me.rtbCard5I1 = New System.Windows.Forms.RichTextBox()
        Me.rtbCard5B1 = New System.Windows.Forms.RichTextBox()
        Me.lblCard5B = New System.Windows.Forms.Label()
        Me.lblRegisterCard6 = New System.Windows.Forms.Label()
        Me.lblCard6O = New System.Windows.Forms.Label()
        Me.lblCard6G = New System.Windows.Forms.Label()
        Me.lblCard6N = New System.Windows.Forms.Label()
        Me.lblCard6I = New System.Windows.Forms.Label()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.rtbCard6O5 = New System.Windows.Forms.RichTextBox()
        Me.rtbCard6G5 = New System.Windows.Forms.RichTextBox()
        Me.rtbCard6N5 = New System.Windows.Forms.RichTextBox()
        Me.rtbCard6I5 = New System.Windows.Forms.RichTextBox()
        Me.rtbCard6B5 = New System.Windows.Forms.RichTextBox()
        Me.rtbCard6O4 = New System.Windows.Forms.RichTextBox()
        Me.rtbCard6G4 = New System.Windows.Forms.RichTextBox()
        Me.rtbCard6N4 = New System.Windows.Forms.RichTextBox()
        Me.rtbCard6I4 = New System.Windows.Forms.RichTextBox()
        Me.rtbCard6B4 = New System.Windows.Forms.RichTextBox()
        Me.rtbCard6O3 = New System.Windows.Forms.RichTextBox()
        Me.rtbCard6G3 = New System.Windows.Forms.RichTextBox()
        Me.rtbCard6N3 = New System.Windows.Forms.RichTextBox()
        Me.rtbCard6I3 = New System.Windows.Forms.RichTextBox()
        Me.rtbCard6B3 = New System.Windows.Forms.RichTextBox()
        Me.rtbCard6O2 = New System.Windows.Forms.RichTextBox()
        Me.rtbCard6G2 = New System.Windows.Forms.RichTextBox()
        Me.rtbCard6N2 = New System.Windows.Forms.RichTextBox()
        Me.rtbCard6I2 = New System.Windows.Forms.RichTextBox()
        Me.rtbCard6B2 = New System.Windows.Forms.RichTextBox()
        Me.rtbCard6O1 = New System.Windows.Forms.RichTextBox()
        Me.rtbCard6G1 = New System.Windows.Forms.RichTextBox()
        Me.rtbCard6N1 = New System.Windows.Forms.RichTextBox()
        Me.rtbCard6I1 = New System.Windows.Forms.RichTextBox()
        Me.rtbCard6B1 = New System.Windows.Forms.RichTextBox()
        Me.lblCard6B = New System.Windows.Forms.Label()
        Me.lblRegisterCard10 = New System.Windows.Forms.Label()
        Me.lblCard10O = New System.Windows.Forms.Label()
        Me.lblCard10G = New System.Windows.Forms.Label()
        Me.lblCard10N = New System.Windows.Forms.Label()
        Me.lblCard10I = New System.Windows.Forms.Label()
        Me.Label51 = New System.Windows.Forms.Label()
        Me.rtbCard10O5 = New System.Windows.Forms.RichTextBox()
        Me.rtbCard10G5 = New System.Windows.Forms.RichTextBox()
        Me.rtbCard10N5 = New System.Windows.Forms.RichTextBox()
        Me.rtbCard10I5 = New System.Windows.Forms.RichTextBox()
        Me.rtbCard10B5 = New System.Windows.Forms.RichTextBox()
        Me.rtbCard10O4 = New System.Windows.Forms.RichTextBox()
        Me.rtbCard10G4 = New System.Windows.Forms.RichTextBox()
        Me.rtbCard10N4 = New System.Windows.Forms.RichTextBox()
        Me.rtbCard10I4 = New System.Windows.Forms.RichTextBox()
        Me.rtbCard10B4 = New System.Windows.Forms.RichTextBox()
        Me.rtbCard10O3 = New System.Windows.Forms.RichTextBox()
        Me.rtbCard10G3 = New System.Windows.Forms.RichTextBox()
        Me.rtbCard10N3 = New System.Windows.Forms.RichTextBox()
        Me.rtbCard10I3 = New System.Windows.Forms.RichTextBox()
        Me.rtbCard10B3 = New System.Windows.Forms.RichTextBox()
        Me.rtbCard10O2 = New System.Windows.Forms.RichTextBox()
        Me.rtbCard10G2 = New System.Windows.Forms.RichTextBox()
        Me.rtbCard10N2 = New System.Windows.Forms.RichTextBox()
        Me.rtbCard10I2 = New System.Windows.Forms.RichTextBox()
        Me.rtbCard10B2 = New System.Windows.Forms.RichTextBox()
        Me.rtbCard10O1 = New System.Windows.Forms.RichTextBox()
        Me.rtbCard10G1 = New System.Windows.Forms.RichTextBox()
        Me.rtbCard10N1 = New System.Windows.Forms.RichTextBox()
        Me.rtbCard10I1 = New System.Windows.Forms.RichTextBox()
        Me.rtbCard10B1 = New System.Windows.Forms.RichTextBox()
        Me.lblCard10B = New System.Windows.Forms.Label()
        Me.lblRegisterCard9 = New System.Windows.Forms.Label()
        Me.lblCard9O = New System.Windows.Forms.Label()
        Me.lblCard9G = New System.Windows.Forms.Label()
        Me.lblCard9N = New System.Windows.Forms.Label()
        Me.lblCard9I = New System.Windows.Forms.Label()
        Me.Label58 = New System.Windows.Forms.Label()
        Me.rtbCard9O5 = New System.Windows.Forms.RichTextBox()
        Me.rtbCard9G5 = New System.Windows.Forms.RichTextBox()
        Me.rtbCard9N5 = New System.Windows.Forms.RichTextBox()
        Me.rtbCard9I5 = New System.Windows.Forms.RichTextBox()
        Me.rtbCard9B5 = New System.Windows.Forms.RichTextBox()
        Me.rtbCard9O4 = New System.Windows.Forms.RichTextBox()
        Me.rtbCard9G4 = New System.Windows.Forms.RichTextBox()
        Me.rtbCard9N4 = New System.Windows.Forms.RichTextBox()
        Me.rtbCard9I4 = New System.Windows.Forms.RichTextBox()
        Me.rtbCard9B4 = New System.Windows.Forms.RichTextBox()
        Me.rtbCard9O3 = New System.Windows.Forms.RichTextBox()
        Me.rtbCard9G3 = New System.Windows.Forms.RichTextBox()
        Me.rtbCard9N3 = New System.Windows.Forms.RichTextBox()
        Me.rtbCard9I3 = New System.Windows.Forms.RichTextBox()
        Me.rtbCard9B3 = New System.Windows.Forms.RichTextBox()
        Me.rtbCard9O2 = New System.Windows.Forms.RichTextBox()
        Me.rtbCard9G2 = New System.Windows.Forms.RichTextBox()
        Me.rtbCard9N2 = New System.Windows.Forms.RichTextBox()
        Me.rtbCard9I2 = New System.Windows.Forms.RichTextBox()
        Me.rtbCard9B2 = New System.Windows.Forms.RichTextBox()
        Me.rtbCard9O1 = New System.Windows.Forms.RichTextBox()
        Me.rtbCard9G1 = New System.Windows.Forms.RichTextBox()
        Me.rtbCard9N1 = New System.Windows.Forms.RichTextBox()
        Me.rtbCard9I1 = New System.Windows.Forms.RichTextBox()
        Me.rtbCard9B1 = New System.Windows.Forms.RichTextBox()
        Me.lblCard9B = New System.Windows.Forms.Label()
        Me.lblRegisterCard8 = New System.Windows.Forms.Label()
        Me.lblCard8O = New System.Windows.Forms.Label()
        Me.lblCard8G = New System.Windows.Forms.Label()
        Me.lblCard8N = New System.Windows.Forms.Label()
        Me.lblCard8I = New System.Windows.Forms.Label()
        Me.Label65 = New System.Windows.Forms.Label()
        Me.rtbCard8O5 = New System.Windows.Forms.RichTextBox()
        Me.rtbCard8G5 = New System.Windows.Forms.RichTextBox()
        Me.rtbCard8N5 = New System.Windows.Forms.RichTextBox()
        Me.rtbCard8I5 = New System.Windows.Forms.RichTextBox()
        Me.rtbCard8B5 = New System.Windows.Forms.RichTextBox()
        Me.rtbCard8O4 = New System.Windows.Forms.RichTextBox()
        Me.rtbCard8G4 = New System.Windows.Forms.RichTextBox()
        Me.rtbCard8N4 = New System.Windows.Forms.RichTextBox()
        Me.rtbCard8I4 = New System.Windows.Forms.RichTextBox()
        Me.rtbCard8B4 = New System.Windows.Forms.RichTextBox()
        Me.rtbCard8O3 = New System.Windows.Forms.RichTextBox()
        Me.rtbCard8G3 = New System.Windows.Forms.RichTextBox()
        Me.rtbCard8N3 = New System.Windows.Forms.RichTextBox()
        Me.rtbCard8I3 = New System.Windows.Forms.RichTextBox()
        Me.rtbCard8B3 = New System.Windows.Forms.RichTextBox()
        Me.rtbCard8O2 = New System.Windows.Forms.RichTextBox()
        Me.rtbCard8G2 = New System.Windows.Forms.RichTextBox()
        Me.rtbCard8N2 = New System.Windows.Forms.RichTextBox()
        Me.rtbCard8I2 = New System.Windows.Forms.RichTextBox()
        Me.rtbCard8B2 = New System.Windows.Forms.RichTextBox()
        Me.rtbCard8O1 = New System.Windows.Forms.RichTextBox()
        Me.rtbCard8G1 = New System.Windows.Forms.RichTextBox()
        Me.rtbCard8N1 = New System.Windows.Forms.RichTextBox()
        Me.rtbCard8I1 = New System.Windows.Forms.RichTextBox()
        Me.rtbCard8B1 = New System.Windows.Forms.RichTextBox()
        Me.lblCard8B = New System.Windows.Forms.Label()
        Me.lblRegisterCard7 = New System.Windows.Forms.Label()
        Me.lblCard7O = New System.Windows.Forms.Label()
        Me.lblCard7G = New System.Windows.Forms.Label()
        Me.lblCard7N = New System.Windows.Forms.Label()
        Me.lblCard7I = New System.Windows.Forms.Label()
        Me.Label72 = New System.Windows.Forms.Label()
        Me.rtbCard7O5 = New System.Windows.Forms.RichTextBox()
        Me.rtbCard7G5 = New System.Windows.Forms.RichTextBox()
        Me.rtbCard7N5 = New System.Windows.Forms.RichTextBox()
        Me.rtbCard7I5 = New System.Windows.Forms.RichTextBox()
        Me.rtbCard7B5 = New System.Windows.Forms.RichTextBox()
        Me.rtbCard7O4 = New System.Windows.Forms.RichTextBox()
        Me.rtbCard7G4 = New System.Windows.Forms.RichTextBox()
        Me.rtbCard7N4 = New System.Windows.Forms.RichTextBox()
        Me.rtbCard7I4 = New System.Windows.Forms.RichTextBox()
        Me.rtbCard7B4 = New System.Windows.Forms.RichTextBox()
        Me.rtbCard7O3 = New System.Windows.Forms.RichTextBox()
        Me.rtbCard7G3 = New System.Windows.Forms.RichTextBox()
        Me.rtbCard7N3 = New System.Windows.Forms.RichTextBox()
        Me.rtbCard7I3 = New System.Windows.Forms.RichTextBox()
        Me.rtbCard7B3 = New System.Windows.Forms.RichTextBox()
        Me.rtbCard7O2 = New System.Windows.Forms.RichTextBox()
        Me.rtbCard7G2 = New System.Windows.Forms.RichTextBox()
        Me.rtbCard7N2 = New System.Windows.Forms.RichTextBox()
        Me.rtbCard7I2 = New System.Windows.Forms.RichTextBox()
        Me.rtbCard7B2 = New System.Windows.Forms.RichTextBox()
        Me.rtbCard7O1 = New System.Windows.Forms.RichTextBox()
        Me.rtbCard7G1 = New System.Windows.Forms.RichTextBox()
        Me.rtbCard7N1 = New System.Windows.Forms.RichTextBox()
        Me.rtbCard7I1 = New System.Windows.Forms.RichTextBox()
        Me.rtbCard7B1 = New System.Windows.Forms.RichTextBox()
        Me.lblCard7B = New System.Windows.Forms.Label()
        Me.lblLeft = New System.Windows.Forms.Label()
        Me.lblNumbersLeft = New System.Windows.Forms.Label()
        Me.btnWTG = New System.Windows.Forms.Button()
        Me.ContextMenuStrip2 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.WTGDPWinnersToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.WTGWinnersToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.btnGLE = New System.Windows.Forms.Button()
        Me.ContextMenuStrip3 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.GLToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TYToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.btnTYHost = New System.Windows.Forms.Button()
        Me.ContextMenuStrip4 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.AwwwwwToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GroupBox_settings = New System.Windows.Forms.Panel()
        Me.RichTextBox1 = New System.Windows.Forms.RichTextBox()
        Me.NamesToChange = New System.Windows.Forms.ListView()
        Me.NamesChanged = New System.Windows.Forms.ListView()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog()
        Me.NotifyIcon1 = New System.Windows.Forms.NotifyIcon(Me.components)
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.AboutBingoCardToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.ExitToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuStrip1.SuspendLayout()
        Me.ContextMenuStrip2.SuspendLayout()
        Me.ContextMenuStrip3.SuspendLayout()
        Me.ContextMenuStrip4.SuspendLayout()
        Me.ContextMenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'MenuStrip1
        '
        Me.MenuStrip1.BackColor = System.Drawing.SystemColors.MenuBar
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FileToolStripMenuItem, Me.ViewToolStripMenuItem, Me.ToolsToolStripMenuItem, Me.HelpToolStripMenuItem, Me.HelpToolStripMenuItem1})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(407, 24)
        Me.MenuStrip1.TabIndex = 0
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'FileToolStripMenuItem
        '
        Me.FileToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.LoadCardSetToolStripMenuItem, Me.SaveCurrentCardSetToolStripMenuItem, Me.ToolStripSeparator1, Me.ExitToolStripMenuItem})
        Me.FileToolStripMenuItem.Name = "FileToolStripMenuItem"
        Me.FileToolStripMenuItem.Size = New System.Drawing.Size(37, 20)
        Me.FileToolStripMenuItem.Text = "File"
        '
        'LoadCardSetToolStripMenuItem
        '
        Me.LoadCardSetToolStripMenuItem.Name = "LoadCardSetToolStripMenuItem"
        Me.LoadCardSetToolStripMenuItem.Size = New System.Drawing.Size(188, 22)
        Me.LoadCardSetToolStripMenuItem.Text = "Load Card Set"
        '
        'SaveCurrentCardSetToolStripMenuItem
        '
        Me.SaveCurrentCardSetToolStripMenuItem.Name = "SaveCurrentCardSetToolStripMenuItem"
        Me.SaveCurrentCardSetToolStripMenuItem.Size = New System.Drawing.Size(188, 22)
        Me.SaveCurrentCardSetToolStripMenuItem.Text = "Save Current Card Set"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(185, 6)
        '
        'ExitToolStripMenuItem
        '
        Me.ExitToolStripMenuItem.Name = "ExitToolStripMenuItem"
        Me.ExitToolStripMenuItem.Size = New System.Drawing.Size(188, 22)
        Me.ExitToolStripMenuItem.Text = "Exit"
        '
        'ViewToolStripMenuItem
        '
        Me.ViewToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AlwaysOnTopToolStripMenuItem, Me.ToolStripSeparator2, Me.Show2CardsToolStripMenuItem, Me.Show6CardsToolStripMenuItem, Me.Show10CardsToolStripMenuItem, Me.ToolStripSeparator5, Me.ColourThemeToolStripMenuItem})
        Me.ViewToolStripMenuItem.Name = "ViewToolStripMenuItem"
        Me.ViewToolStripMenuItem.Size = New System.Drawing.Size(44, 20)
        Me.ViewToolStripMenuItem.Text = "View"
        '
        'AlwaysOnTopToolStripMenuItem
        '
        Me.AlwaysOnTopToolStripMenuItem.Name = "AlwaysOnTopToolStripMenuItem"
        Me.AlwaysOnTopToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.AlwaysOnTopToolStripMenuItem.Text = "Always on Top"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(149, 6)
        '
        'Show2CardsToolStripMenuItem
        '
        Me.Show2CardsToolStripMenuItem.Name = "Show2CardsToolStripMenuItem"
        Me.Show2CardsToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.Show2CardsToolStripMenuItem.Text = "Show 2 Cards"
        '
        'Show6CardsToolStripMenuItem
        '
        Me.Show6CardsToolStripMenuItem.Name = "Show6CardsToolStripMenuItem"
        Me.Show6CardsToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.Show6CardsToolStripMenuItem.Text = "Show 6 Cards"
        '
        'Show10CardsToolStripMenuItem
        '
        Me.Show10CardsToolStripMenuItem.Name = "Show10CardsToolStripMenuItem"
        Me.Show10CardsToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.Show10CardsToolStripMenuItem.Text = "Show 10 Cards"
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(149, 6)
        '
        'ColourThemeToolStripMenuItem
        '
        Me.ColourThemeToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.BlackToolStripMenuItem, Me.BlueToolStripMenuItem, Me.GreenToolStripMenuItem, Me.OrangeToolStripMenuItem, Me.PurpleToolStripMenuItem})
        Me.ColourThemeToolStripMenuItem.Name = "ColourThemeToolStripMenuItem"
        Me.ColourThemeToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.ColourThemeToolStripMenuItem.Text = "Color Theme"
        '
        'BlackToolStripMenuItem
        '
        Me.BlackToolStripMenuItem.Name = "BlackToolStripMenuItem"
        Me.BlackToolStripMenuItem.Size = New System.Drawing.Size(113, 22)
        Me.BlackToolStripMenuItem.Text = "Black"
        '
        'BlueToolStripMenuItem
        '
        Me.BlueToolStripMenuItem.Name = "BlueToolStripMenuItem"
        Me.BlueToolStripMenuItem.Size = New System.Drawing.Size(113, 22)
        Me.BlueToolStripMenuItem.Text = "Blue"
        '
        'GreenToolStripMenuItem
        '
        Me.GreenToolStripMenuItem.Name = "GreenToolStripMenuItem"
        Me.GreenToolStripMenuItem.Size = New System.Drawing.Size(113, 22)
        Me.GreenToolStripMenuItem.Text = "Green"
        '
        'OrangeToolStripMenuItem
        '
        Me.OrangeToolStripMenuItem.Name = "OrangeToolStripMenuItem"
        Me.OrangeToolStripMenuItem.Size = New System.Drawing.Size(113, 22)
        Me.OrangeToolStripMenuItem.Text = "Orange"
        '
        'PurpleToolStripMenuItem
        '
        Me.PurpleToolStripMenuItem.Name = "PurpleToolStripMenuItem"
        Me.PurpleToolStripMenuItem.Size = New System.Drawing.Size(113, 22)
        Me.PurpleToolStripMenuItem.Text = "Purple"
        '
        'ToolsToolStripMenuItem
        '
        Me.ToolsToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SettingsToolStripMenuItem})
        Me.ToolsToolStripMenuItem.Name = "ToolsToolStripMenuItem"
        Me.ToolsToolStripMenuItem.Size = New System.Drawing.Size(48, 20)
        Me.ToolsToolStripMenuItem.Text = "Tools"
        '
        'SettingsToolStripMenuItem
        '
        Me.SettingsToolStripMenuItem.Name = "SettingsToolStripMenuItem"
        Me.SettingsToolStripMenuItem.Size = New System.Drawing.Size(125, 22)
        Me.SettingsToolStripMenuItem.Text = "Settings..."
        '
        'HelpToolStripMenuItem
        '
        Me.HelpToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ClearCardsAndMaintainNumbersToolStripMenuItem, Me.ClearCardsAndRegenerateNumbersToolStripMenuItem, Me.ToolStripSeparator3, Me.ClearToolStripMenuItem, Me.Card2ControlToolStripMenuItem, Me.Card3ControlToolStripMenuItem, Me.Card4ControlToolStripMenuItem, Me.Card5ControlToolStripMenuItem, Me.Card6ControlToolStripMenuItem, Me.Card7ControlToolStripMenuItem, Me.Card8ControlToolStripMenuItem, Me.Card9ControlToolStripMenuItem, Me.Card10ControlToolStripMenuItem})
        Me.HelpToolStripMenuItem.Name = "HelpToolStripMenuItem"
        Me.HelpToolStripMenuItem.Size = New System.Drawing.Size(49, 20)
        Me.HelpToolStripMenuItem.Text = "Cards"
        '
        'ClearCardsAndMaintainNumbersToolStripMenuItem
        '
        Me.ClearCardsAndMaintainNumbersToolStripMenuItem.Name = "ClearCardsAndMaintainNumbersToolStripMenuItem"
        Me.ClearCardsAndMaintainNumbersToolStripMenuItem.Size = New System.Drawing.Size(271, 22)
        Me.ClearCardsAndMaintainNumbersToolStripMenuItem.Text = "Clear Cards and Maintain Numbers"
        '
        'ClearCardsAndRegenerateNumbersToolStripMenuItem
        '
        Me.ClearCardsAndRegenerateNumbersToolStripMenuItem.Name = "ClearCardsAndRegenerateNumbersToolStripMenuItem"
        Me.ClearCardsAndRegenerateNumbersToolStripMenuItem.Size = New System.Drawing.Size(271, 22)
        Me.ClearCardsAndRegenerateNumbersToolStripMenuItem.Text = "Clear Cards and Regenerate Numbers"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(268, 6)
        '
        'ClearToolStripMenuItem
        '
        Me.ClearToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ClearCard1AndMaintainNumbersToolStripMenuItem, Me.ClearCard1AndRegenerateNumbersToolStripMenuItem})
        Me.ClearToolStripMenuItem.Name = "ClearToolStripMenuItem"
        Me.ClearToolStripMenuItem.Size = New System.Drawing.Size(271, 22)
        Me.ClearToolStripMenuItem.Text = "Card 1 Control"
        '
        'ClearCard1AndMaintainNumbersToolStripMenuItem
        '
        Me.ClearCard1AndMaintainNumbersToolStripMenuItem.Name = "ClearCard1AndMaintainNumbersToolStripMenuItem"
        Me.ClearCard1AndMaintainNumbersToolStripMenuItem.Size = New System.Drawing.Size(275, 22)
        Me.ClearCard1AndMaintainNumbersToolStripMenuItem.Text = "Clear Card 1 and Maintain Numbers"
        '
        'ClearCard1AndRegenerateNumbersToolStripMenuItem
        '
        Me.ClearCard1AndRegenerateNumbersToolStripMenuItem.Name = "ClearCard1AndRegenerateNumbersToolStripMenuItem"
        Me.ClearCard1AndRegenerateNumbersToolStripMenuItem.Size = New System.Drawing.Size(275, 22)
        Me.ClearCard1AndRegenerateNumbersToolStripMenuItem.Text = "Clear Card 1 and Regenerate Numbers"
        '
        'Card2ControlToolStripMenuItem
        '
        Me.Card2ControlToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ClearCard2AndMaintainNumbersToolStripMenuItem, Me.ClearCard2AndRegenerateNumbersToolStripMenuItem})
        Me.Card2ControlToolStripMenuItem.Name = "Card2ControlToolStripMenuItem"
        Me.Card2ControlToolStripMenuItem.Size = New System.Drawing.Size(271, 22)
        Me.Card2ControlToolStripMenuItem.Text = "Card 2 Control"
        '
        'ClearCard2AndMaintainNumbersToolStripMenuItem
        '
        Me.ClearCard2AndMaintainNumbersToolStripMenuItem.Name = "ClearCard2AndMaintainNumbersToolStripMenuItem"
        Me.ClearCard2AndMaintainNumbersToolStripMenuItem.Size = New System.Drawing.Size(275, 22)
        Me.ClearCard2AndMaintainNumbersToolStripMenuItem.Text = "Clear Card 2 and Maintain Numbers"
        '
        'ClearCard2AndRegenerateNumbersToolStripMenuItem
        '
        Me.ClearCard2AndRegenerateNumbersToolStripMenuItem.Name = "ClearCard2AndRegenerateNumbersToolStripMenuItem"
        Me.ClearCard2AndRegenerateNumbersToolStripMenuItem.Size = New System.Drawing.Size(275, 22)
        Me.ClearCard2AndRegenerateNumbersToolStripMenuItem.Text = "Clear Card 2 and Regenerate Numbers"
        '
        'Card3ControlToolStripMenuItem
        '
        Me.Card3ControlToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ClearCard3AndMaintainNumbersToolStripMenuItem, Me.ClearCard3AndRegenerateNumbersToolStripMenuItem})
        Me.Card3ControlToolStripMenuItem.Name = "Card3ControlToolStripMenuItem"
        Me.Card3ControlToolStripMenuItem.Size = New System.Drawing.Size(271, 22)
        Me.Card3ControlToolStripMenuItem.Text = "Card 3 Control"
        '
        'ClearCard3AndMaintainNumbersToolStripMenuItem
        '
        Me.ClearCard3AndMaintainNumbersToolStripMenuItem.Name = "ClearCard3AndMaintainNumbersToolStripMenuItem"
        Me.ClearCard3AndMaintainNumbersToolStripMenuItem.Size = New System.Drawing.Size(275, 22)
        Me.ClearCard3AndMaintainNumbersToolStripMenuItem.Text = "Clear Card 3 and Maintain Numbers"
        '
        'ClearCard3AndRegenerateNumbersToolStripMenuItem
        '
        Me.ClearCard3AndRegenerateNumbersToolStripMenuItem.Name = "ClearCard3AndRegenerateNumbersToolStripMenuItem"
        Me.ClearCard3AndRegenerateNumbersToolStripMenuItem.Size = New System.Drawing.Size(275, 22)
        Me.ClearCard3AndRegenerateNumbersToolStripMenuItem.Text = "Clear Card 3 and Regenerate Numbers"
        '
        'Card4ControlToolStripMenuItem
        '
        Me.Card4ControlToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ClearCard4AndMaintainNumbersToolStripMenuItem, Me.ClearCard4AndRegenerateNumbersToolStripMenuItem})
        Me.Card4ControlToolStripMenuItem.Name = "Card4ControlToolStripMenuItem"
        Me.Card4ControlToolStripMenuItem.Size = New System.Drawing.Size(271, 22)
        Me.Card4ControlToolStripMenuItem.Text = "Card 4 Control"
        '
        'ClearCard4AndMaintainNumbersToolStripMenuItem
        '
        Me.ClearCard4AndMaintainNumbersToolStripMenuItem.Name = "ClearCard4AndMaintainNumbersToolStripMenuItem"
        Me.ClearCard4AndMaintainNumbersToolStripMenuItem.Size = New System.Drawing.Size(275, 22)
        Me.ClearCard4AndMaintainNumbersToolStripMenuItem.Text = "Clear Card 4 and Maintain Numbers"
        '
        'ClearCard4AndRegenerateNumbersToolStripMenuItem
        '
        Me.ClearCard4AndRegenerateNumbersToolStripMenuItem.Name = "ClearCard4AndRegenerateNumbersToolStripMenuItem"
        Me.ClearCard4AndRegenerateNumbersToolStripMenuItem.Size = New System.Drawing.Size(275, 22)
        Me.ClearCard4AndRegenerateNumbersToolStripMenuItem.Text = "Clear Card 4 and Regenerate Numbers"
        '
        'Card5ControlToolStripMenuItem
        '
        Me.Card5ControlToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ClearCard5AndMaintainNumbersToolStripMenuItem, Me.ClearCard5AndRegenerateNumbersToolStripMenuItem})
        Me.Card5ControlToolStripMenuItem.Name = "Card5ControlToolStripMenuItem"
        Me.Card5ControlToolStripMenuItem.Size = New System.Drawing.Size(271, 22)
        Me.Card5ControlToolStripMenuItem.Text = "Card 5 Control"
        '
        'ClearCard5AndMaintainNumbersToolStripMenuItem
        '
        Me.ClearCard5AndMaintainNumbersToolStripMenuItem.Name = "ClearCard5AndMaintainNumbersToolStripMenuItem"
        Me.ClearCard5AndMaintainNumbersToolStripMenuItem.Size = New System.Drawing.Size(275, 22)
        Me.ClearCard5AndMaintainNumbersToolStripMenuItem.Text = "Clear Card 5 and Maintain Numbers"
        '
        'ClearCard5AndRegenerateNumbersToolStripMenuItem
        '
        Me.ClearCard5AndRegenerateNumbersToolStripMenuItem.Name = "ClearCard5AndRegenerateNumbersToolStripMenuItem"
        Me.ClearCard5AndRegenerateNumbersToolStripMenuItem.Size = New System.Drawing.Size(275, 22)
        Me.ClearCard5AndRegenerateNumbersToolStripMenuItem.Text = "Clear Card 5 and Regenerate Numbers"
        '
        'Card6ControlToolStripMenuItem
        '
        Me.Card6ControlToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ClearCard6AndMaintainNumbersToolStripMenuItem, Me.ClearCard6AndRegenerateNumbersToolStripMenuItem})
        Me.Card6ControlToolStripMenuItem.Name = "Card6ControlToolStripMenuItem"
        Me.Card6ControlToolStripMenuItem.Size = New System.Drawing.Size(271, 22)
        Me.Card6ControlToolStripMenuItem.Text = "Card 6 Control"
        '
        'ClearCard6AndMaintainNumbersToolStripMenuItem
        '
        Me.ClearCard6AndMaintainNumbersToolStripMenuItem.Name = "ClearCard6AndMaintainNumbersToolStripMenuItem"
        Me.ClearCard6AndMaintainNumbersToolStripMenuItem.Size = New System.Drawing.Size(275, 22)
        Me.ClearCard6AndMaintainNumbersToolStripMenuItem.Text = "Clear Card 6 and Maintain Numbers"
        '
        'ClearCard6AndRegenerateNumbersToolStripMenuItem
        '
        Me.ClearCard6AndRegenerateNumbersToolStripMenuItem.Name = "ClearCard6AndRegenerateNumbersToolStripMenuItem"
        Me.ClearCard6AndRegenerateNumbersToolStripMenuItem.Size = New System.Drawing.Size(275, 22)
        Me.ClearCard6AndRegenerateNumbersToolStripMenuItem.Text = "Clear Card 6 and Regenerate Numbers"
        '
        'Card7ControlToolStripMenuItem
        '
        Me.Card7ControlToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ClearCard7AndMaintainNumbersToolStripMenuItem, Me.ClearCard7AndRegenerateNumbersToolStripMenuItem})
        Me.Card7ControlToolStripMenuItem.Name = "Card7ControlToolStripMenuItem"
        Me.Card7ControlToolStripMenuItem.Size = New System.Drawing.Size(271, 22)
        Me.Card7ControlToolStripMenuItem.Text = "Card 7 Control"
        '
        'ClearCard7AndMaintainNumbersToolStripMenuItem
        '
        Me.ClearCard7AndMaintainNumbersToolStripMenuItem.Name = "ClearCard7AndMaintainNumbersToolStripMenuItem"
        Me.ClearCard7AndMaintainNumbersToolStripMenuItem.Size = New System.Drawing.Size(275, 22)
        Me.ClearCard7AndMaintainNumbersToolStripMenuItem.Text = "Clear Card 7 and Maintain Numbers"
        '
        'ClearCard7AndRegenerateNumbersToolStripMenuItem
        '
        Me.ClearCard7AndRegenerateNumbersToolStripMenuItem.Name = "ClearCard7AndRegenerateNumbersToolStripMenuItem"
        Me.ClearCard7AndRegenerateNumbersToolStripMenuItem.Size = New System.Drawing.Size(275, 22)
        Me.ClearCard7AndRegenerateNumbersToolStripMenuItem.Text = "Clear Card 7 and Regenerate Numbers"
        '
        'Card8ControlToolStripMenuItem
        '
        Me.Card8ControlToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ClearCard8AndMaintainNumbersToolStripMenuItem, Me.ClearCard8AndRegenerateNumbersToolStripMenuItem})
        Me.Card8ControlToolStripMenuItem.Name = "Card8ControlToolStripMenuItem"
        Me.Card8ControlToolStripMenuItem.Size = New System.Drawing.Size(271, 22)
        Me.Card8ControlToolStripMenuItem.Text = "Card 8 Control"
        '
        'ClearCard8AndMaintainNumbersToolStripMenuItem
        '
        Me.ClearCard8AndMaintainNumbersToolStripMenuItem.Name = "ClearCard8AndMaintainNumbersToolStripMenuItem"
        Me.ClearCard8AndMaintainNumbersToolStripMenuItem.Size = New System.Drawing.Size(275, 22)
        Me.ClearCard8AndMaintainNumbersToolStripMenuItem.Text = "Clear Card 8 and Maintain Numbers"
        '
        'ClearCard8AndRegenerateNumbersToolStripMenuItem
        '
        Me.ClearCard8AndRegenerateNumbersToolStripMenuItem.Name = "ClearCard8AndRegenerateNumbersToolStripMenuItem"
        Me.ClearCard8AndRegenerateNumbersToolStripMenuItem.Size = New System.Drawing.Size(275, 22)
        Me.ClearCard8AndRegenerateNumbersToolStripMenuItem.Text = "Clear Card 8 and Regenerate Numbers"
        '
        'Card9ControlToolStripMenuItem
        '
        Me.Card9ControlToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ClearCard9AndMaintainNumbersToolStripMenuItem, Me.ClearCard9AndRegenerateNumbersToolStripMenuItem})
        Me.Card9ControlToolStripMenuItem.Name = "Card9ControlToolStripMenuItem"
        Me.Card9ControlToolStripMenuItem.Size = New System.Drawing.Size(271, 22)
        Me.Card9ControlToolStripMenuItem.Text = "Card 9 Control"
        '
        'ClearCard9AndMaintainNumbersToolStripMenuItem
        '
        Me.ClearCard9AndMaintainNumbersToolStripMenuItem.Name = "ClearCard9AndMaintainNumbersToolStripMenuItem"
        Me.ClearCard9AndMaintainNumbersToolStripMenuItem.Size = New System.Drawing.Size(275, 22)
        Me.ClearCard9AndMaintainNumbersToolStripMenuItem.Text = "Clear Card 9 and Maintain Numbers"
        '
        'ClearCard9AndRegenerateNumbersToolStripMenuItem
        '
        Me.ClearCard9AndRegenerateNumbersToolStripMenuItem.Name = "ClearCard9AndRegenerateNumbersToolStripMenuItem"
        Me.ClearCard9AndRegenerateNumbersToolStripMenuItem.Size = New System.Drawing.Size(275, 22)
        Me.ClearCard9AndRegenerateNumbersToolStripMenuItem.Text = "Clear Card 9 and Regenerate Numbers"
        '
        'Card10ControlToolStripMenuItem
        '
        Me.Card10ControlToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ClearCard10AndMaintainNumbersToolStripMenuItem, Me.ClearCard10AndRegenerateNumbersToolStripMenuItem})
        Me.Card10ControlToolStripMenuItem.Name = "Card10ControlToolStripMenuItem"
        Me.Card10ControlToolStripMenuItem.Size = New System.Drawing.Size(271, 22)
        Me.Card10ControlToolStripMenuItem.Text = "Card 10 Control"
        '
        'ClearCard10AndMaintainNumbersToolStripMenuItem
        '
        Me.ClearCard10AndMaintainNumbersToolStripMenuItem.Name = "ClearCard10AndMaintainNumbersToolStripMenuItem"
        Me.ClearCard10AndMaintainNumbersToolStripMenuItem.Size = New System.Drawing.Size(281, 22)
        Me.ClearCard10AndMaintainNumbersToolStripMenuItem.Text = "Clear Card 10 and Maintain Numbers"
        '
        'ClearCard10AndRegenerateNumbersToolStripMenuItem
        '
        Me.ClearCard10AndRegenerateNumbersToolStripMenuItem.Name = "ClearCard10AndRegenerateNumbersToolStripMenuItem"
        Me.ClearCard10AndRegenerateNumbersToolStripMenuItem.Size = New System.Drawing.Size(281, 22)
        Me.ClearCard10AndRegenerateNumbersToolStripMenuItem.Text = "Clear Card 10 and Regenerate Numbers"
        '
        'HelpToolStripMenuItem1
        '
        Me.HelpToolStripMenuItem1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AboutBingoCardToolStripMenuItem, Me.ToolStripSeparator6, Me.HowToPlayToolStripMenuItem})
        Me.HelpToolStripMenuItem1.Name = "HelpToolStripMenuItem1"
        Me.HelpToolStripMenuItem1.Size = New System.Drawing.Size(44, 20)
        Me.HelpToolStripMenuItem1.Text = "Help"
        '
        'AboutBingoCardToolStripMenuItem
        '
        Me.AboutBingoCardToolStripMenuItem.Name = "AboutBingoCardToolStripMenuItem"
        Me.AboutBingoCardToolStripMenuItem.Size = New System.Drawing.Size(178, 22)
        Me.AboutBingoCardToolStripMenuItem.Text = "About Bingo Card..."
        '
        'ToolStripSeparator6
        '
        Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
        Me.ToolStripSeparator6.Size = New System.Drawing.Size(175, 6)
        '
        'HowToPlayToolStripMenuItem
        '
        Me.HowToPlayToolStripMenuItem.Name = "HowToPlayToolStripMenuItem"
        Me.HowToPlayToolStripMenuItem.Size = New System.Drawing.Size(178, 22)
        Me.HowToPlayToolStripMenuItem.Text = "How to Play..."
        '
        'lblCard1B
        '
        Me.lblCard1B.AutoSize = True
        Me.lblCard1B.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCard1B.ForeColor = System.Drawing.Color.MediumSlateBlue
        Me.lblCard1B.Location = New System.Drawing.Point(13, 29)
        Me.lblCard1B.Name = "lblCard1B"
        Me.lblCard1B.Size = New System.Drawing.Size(15, 13)
        Me.lblCard1B.TabIndex = 26
        Me.lblCard1B.Text = "B"
        '
        'rtbCard1B1
        '
        Me.rtbCard1B1.BackColor = System.Drawing.SystemColors.ControlDark
        Me.rtbCard1B1.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.rtbCard1B1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rtbCard1B1.ForeColor = System.Drawing.SystemColors.Window
        Me.rtbCard1B1.Location = New System.Drawing.Point(11, 45)
        Me.rtbCard1B1.MaxLength = 2
        Me.rtbCard1B1.Multiline = False
        Me.rtbCard1B1.Name = "rtbCard1B1"
        Me.rtbCard1B1.ReadOnly = True
        Me.rtbCard1B1.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.rtbCard1B1.Size = New System.Drawing.Size(19, 19)
        Me.rtbCard1B1.TabIndex = 32
        Me.rtbCard1B1.TabStop = False
        Me.rtbCard1B1.Text = "10"
        Me.rtbCard1B1.WordWrap = False
        '
        'rtbCard1I1
        '
        Me.rtbCard1I1.BackColor = System.Drawing.SystemColors.ControlDark
        Me.rtbCard1I1.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.rtbCard1I1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rtbCard1I1.ForeColor = System.Drawing.SystemColors.Window
        Me.rtbCard1I1.Location = New System.Drawing.Point(29, 45)
        Me.rtbCard1I1.MaxLength = 2
        Me.rtbCard1I1.Multiline = False
        Me.rtbCard1I1.Name = "rtbCard1I1"
        Me.rtbCard1I1.ReadOnly = True
        Me.rtbCard1I1.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.rtbCard1I1.Size = New System.Drawing.Size(19, 19)
        Me.rtbCard1I1.TabIndex = 58
        Me.rtbCard1I1.TabStop = False
        Me.rtbCard1I1.Text = "28"
        Me.rtbCard1I1.WordWrap = False
        '
        'rtbCard1N1
        '
        Me.rtbCard1N1.BackColor = System.Drawing.SystemColors.ControlDark
        Me.rtbCard1N1.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.rtbCard1N1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rtbCard1N1.ForeColor = System.Drawing.SystemColors.Window
        Me.rtbCard1N1.Location = New System.Drawing.Point(47, 45)
        Me.rtbCard1N1.MaxLength = 2
        Me.rtbCard1N1.Multiline = False
        Me.rtbCard1N1.Name = "rtbCard1N1"
        Me.rtbCard1N1.ReadOnly = True
        Me.rtbCard1N1.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.rtbCard1N1.Size = New System.Drawing.Size(19, 19)
        Me.rtbCard1N1.TabIndex = 60
        Me.rtbCard1N1.TabStop = False
        Me.rtbCard1N1.Text = "31"
        Me.rtbCard1N1.WordWrap = False
        '
        'rtbCard1G1
        '
        Me.rtbCard1G1.BackColor = System.Drawing.SystemColors.ControlDark
        Me.rtbCard1G1.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.rtbCard1G1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rtbCard1G1.ForeColor = System.Drawing.SystemColors.Window
        Me.rtbCard1G1.Location = New System.Drawing.Point(65, 45)
        Me.rtbCard1G1.MaxLength = 2
        Me.rtbCard1G1.Multiline = False
        Me.rtbCard1G1.Name = "rtbCard1G1"
        Me.rtbCard1G1.ReadOnly = True
        Me.rtbCard1G1.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.rtbCard1G1.Size = New System.Drawing.Size(19, 19)
        Me.rtbCard1G1.TabIndex = 61
        Me.rtbCard1G1.TabStop = False
        Me.rtbCard1G1.Text = "49"
        Me.rtbCard1G1.WordWrap = False
        '
        'rtbCard1O1
        '
        Me.rtbCard1O1.BackColor = System.Drawing.SystemColors.ControlDark
        Me.rtbCard1O1.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.InitializeComponentPart2()
        Me.InitializeComponentPart3()
        Me.InitializeComponentPart4()
        Me.InitializeComponentPart5()
        Me.InitializeComponentPart6()
        Me.InitializeComponentPart7()
    End Sub

End Class
