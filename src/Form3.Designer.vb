<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form3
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
        Me.lblConnectionSpeed = New System.Windows.Forms.Label()
        Me.NumericUpDownConnectionSpeed = New System.Windows.Forms.NumericUpDown()
        Me.btnOK = New System.Windows.Forms.Button()
        CType(Me.NumericUpDownConnectionSpeed, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lblConnectionSpeed
        '
        Me.lblConnectionSpeed.AutoSize = True
        Me.lblConnectionSpeed.Location = New System.Drawing.Point(12, 15)
        Me.lblConnectionSpeed.Name = "lblConnectionSpeed"
        Me.lblConnectionSpeed.Size = New System.Drawing.Size(126, 13)
        Me.lblConnectionSpeed.TabIndex = 0
        Me.lblConnectionSpeed.Text = "Connection Speed (ms):"
        '
        'NumericUpDownConnectionSpeed
        '
        Me.NumericUpDownConnectionSpeed.Increment = New Decimal(New Integer() {100, 0, 0, 0})
        Me.NumericUpDownConnectionSpeed.Location = New System.Drawing.Point(144, 13)
        Me.NumericUpDownConnectionSpeed.Maximum = New Decimal(New Integer() {60000, 0, 0, 0})
        Me.NumericUpDownConnectionSpeed.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NumericUpDownConnectionSpeed.Name = "NumericUpDownConnectionSpeed"
        Me.NumericUpDownConnectionSpeed.Size = New System.Drawing.Size(70, 20)
        Me.NumericUpDownConnectionSpeed.TabIndex = 1
        Me.NumericUpDownConnectionSpeed.Value = New Decimal(New Integer() {1000, 0, 0, 0})
        '
        'btnOK
        '
        Me.btnOK.Location = New System.Drawing.Point(139, 45)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(75, 23)
        Me.btnOK.TabIndex = 2
        Me.btnOK.Text = "OK"
        Me.btnOK.UseVisualStyleBackColor = True
        '
        'Form3
        '
        Me.AcceptButton = Me.btnOK
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(226, 80)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.NumericUpDownConnectionSpeed)
        Me.Controls.Add(Me.lblConnectionSpeed)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Form3"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Settings"
        Me.TopMost = True
        CType(Me.NumericUpDownConnectionSpeed, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblConnectionSpeed As System.Windows.Forms.Label
    Friend WithEvents NumericUpDownConnectionSpeed As System.Windows.Forms.NumericUpDown
    Friend WithEvents btnOK As System.Windows.Forms.Button

End Class
