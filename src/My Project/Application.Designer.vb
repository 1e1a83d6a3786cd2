Namespace My

    Partial Friend Class MyApplication

        ''' <summary>
        ''' Form1 is the main window; the program ends when it closes.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerStepThroughAttribute()> _
        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = Global.Bingo_Card.Form1
        End Sub

    End Class

End Namespace
