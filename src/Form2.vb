''' <summary>
''' Modal About dialog opened from Form1; its OK button closes it.
''' </summary>
Public Class Form2

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        Me.Close()
    End Sub

End Class
