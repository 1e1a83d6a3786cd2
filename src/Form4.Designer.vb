<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form4
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.txtHowToPlay = New System.Windows.Forms.TextBox()
        Me.SuspendLayout()
        '
        'txtHowToPlay
        '
        Me.txtHowToPlay.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtHowToPlay.Multiline = True
        Me.txtHowToPlay.Name = "txtHowToPlay"
        Me.txtHowToPlay.ReadOnly = True
        Me.txtHowToPlay.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtHowToPlay.TabIndex = 0
        Me.txtHowToPlay.TabStop = False
        Me.txtHowToPlay.Text = "1. Click Register Card under a card. The host must have started a game in the chat; the card is sent to the host." & _
            vbCrLf & vbCrLf & "2. Pick the bingo game and the jackpot game from the lists, or click a list to take the game the host announced." & _
            vbCrLf & vbCrLf & "3. Click the called numbers on your registered cards, or click Activate Auto to mark them from the chat." & _
            vbCrLf & vbCrLf & "4. Winning squares turn blue. Click BINGO or JACKPOT to tell the host (Auto tells the host by itself)." & _
            vbCrLf & vbCrLf & "Double-click a square of an unregistered card to change its number."
        '
        'Form4
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(300, 220)
        Me.Controls.Add(Me.txtHowToPlay)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Form4"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "How to Play"
        Me.TopMost = True
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents txtHowToPlay As System.Windows.Forms.TextBox

End Class
