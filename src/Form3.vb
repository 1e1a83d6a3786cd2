Public Class Form3

    ''' <summary>
    ''' Stores the connection speed and applies it to the main window's chat reads at once.
    ''' </summary>
    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        My.Settings.ConnectionSpeed = CInt(NumericUpDownConnectionSpeed.Value)
        Form1.ConnectionSpeed = My.Settings.ConnectionSpeed
        Form1.Timer1.Interval = Form1.ConnectionSpeed
        Me.Close()
    End Sub

End Class
