Imports System.IO
Imports System.Reflection
Imports System.Windows.Forms
Imports Bingo_Card

<Assembly: Xunit.CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Opens the program's main window as My.Application does and works its controls as a user would.
''' </summary>
Module Helpers
    Public ReadOnly Chat As String = Path.Combine(Path.GetTempPath(), "bingo-tests-chat.txt")

    ''' <summary>
    ''' Writes the stand-in's chat and shows Form1's default instance, the one the program starts.
    ''' </summary>
    Function Open(ParamArray lines() As String) As Form1
        File.WriteAllLines(Chat, lines)
        Environment.SetEnvironmentVariable("VZDAPI_CHAT", Chat)
        Dim form As Form1 = Bingo_Card.My.MyProject.Forms.Form1
        form.Show()
        Return form
    End Function

    ''' <summary>
    ''' Raises a control's event (Click, MouseClick, ...) through its protected On method.
    ''' </summary>
    Sub Raise(control As Object, eventName As String, e As EventArgs)
        control.GetType().GetMethod("On" & eventName, BindingFlags.NonPublic Or BindingFlags.Instance,
            Nothing, New Type() {e.GetType()}, Nothing).Invoke(control, New Object() {e})
    End Sub

    Sub LeftClick(control As Control)
        Raise(control, "MouseClick", New MouseEventArgs(MouseButtons.Left, 1, 1, 1, 0))
    End Sub

    ''' <summary>
    ''' Reads one of Form1's private fields, such as the flags a win raises.
    ''' </summary>
    Function Field(form As Form, name As String) As Object
        Return form.GetType().GetField(name, BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(form)
    End Function

    Function LastChatLine() As String
        Return File.ReadAllLines(Chat).Last()
    End Function

    Function Box(form As Form, name As String) As Control
        Return form.Controls.Find(name, True)(0)
    End Function

    ''' <summary>
    ''' Runs action and answers the dialog it shows (a message box unless named) with result, by its
    ''' accept button first where it has one; returns the dialog's caption.
    ''' </summary>
    Function Answer(result As DialogResult, action As Action, Optional dialog As String = "MessageBoxForm") As String
        Dim caption As String = Nothing
        Dim timer As New Timer With {.Interval = 20}
        AddHandler timer.Tick, Sub()
                                   For Each open As Form In Application.OpenForms.Cast(Of Form).ToArray()
                                       If open.GetType().Name = dialog And open.Visible Then
                                           Dim clicked = caption IsNot Nothing
                                           caption = open.Text
                                           If result = DialogResult.OK AndAlso open.AcceptButton IsNot Nothing AndAlso Not clicked Then
                                               open.AcceptButton.PerformClick()
                                           Else
                                               open.DialogResult = result
                                           End If
                                       End If
                                   Next
                               End Sub
        timer.Start()
        action()
        timer.Dispose()
        Return caption
    End Function
End Module
