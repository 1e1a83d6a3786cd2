' Declares the form's controls (rich text boxes, labels, buttons, list views, context menus, a
' timer, file dialogs and a tray icon) along with native entry points the form's code can call.
' Two groups of platform calls follow the controls: functions exported by vzdapi.dll, and user32
' functions that find a window, set its text and send it messages. String parameters are converted
' to ANSI and marshaled with VBByRefStr, so the native side can write into a VB string that the
' caller has sized beforehand.
Imports System.Runtime.InteropServices

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets methods in other parts of this partial class handle a control's events
    ''' through Handles clauses, and assigning a new control to the field moves those handlers to
    ''' it.
    ''' </summary>
    Friend WithEvents rtbCard7I2 As System.Windows.Forms.RichTextBox
    Friend WithEvents rtbCard7B2 As System.Windows.Forms.RichTextBox
    Friend WithEvents rtbCard7O1 As System.Windows.Forms.RichTextBox
    Friend WithEvents rtbCard7G1 As System.Windows.Forms.RichTextBox
    Friend WithEvents rtbCard7N1 As System.Windows.Forms.RichTextBox
    Friend WithEvents rtbCard7I1 As System.Windows.Forms.RichTextBox
    Friend WithEvents rtbCard7B1 As System.Windows.Forms.RichTextBox
    Friend WithEvents lblCard7B As System.Windows.Forms.Label
    Friend WithEvents lblLeft As System.Windows.Forms.Label
    Friend WithEvents lblNumbersLeft As System.Windows.Forms.Label
    Friend WithEvents btnWTG As System.Windows.Forms.Button
    Friend WithEvents btnGLE As System.Windows.Forms.Button
    Friend WithEvents btnTYHost As System.Windows.Forms.Button
    Friend WithEvents GroupBox_settings As System.Windows.Forms.Panel
    Friend WithEvents GreenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PurpleToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RichTextBox1 As System.Windows.Forms.RichTextBox
    Friend WithEvents NamesToChange As System.Windows.Forms.ListView
    Friend WithEvents NamesChanged As System.Windows.Forms.ListView
    ''' <summary>
    ''' Because this is a Windows Forms timer, its Tick event is raised on the UI thread, so tick
    ''' handlers can change these controls directly without Invoke.
    ''' </summary>
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
    Friend WithEvents OrangeToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents NotifyIcon1 As System.Windows.Forms.NotifyIcon
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents AboutBingoCardToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ExitToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ContextMenuStrip2 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents WTGDPWinnersToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents WTGWinnersToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem

    Friend WithEvents ContextMenuStrip3 As System.Windows.Forms.ContextMenuStrip
    ''' <summary>
    ''' From here on, types are written without the System.Windows.Forms prefix; this file imports
    ''' only InteropServices, so these names resolve through a project-level import.
    ''' </summary>
    Friend WithEvents ContextMenuStrip4 As ContextMenuStrip
    Friend WithEvents AwwwwwToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents GLToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents TYToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ToolStripSeparator6 As ToolStripSeparator
    Friend WithEvents HowToPlayToolStripMenuItem As ToolStripMenuItem

    ' Random number genreration for cards
    ' Random number generator object

    ' Create the lists of numbers to implement the Cards

    Dim rtbChatLength As Integer

    'Declare constants for setting/getting control text
    Private Const WM_GETTEXT As Integer = &HD
    ''' <summary>
    ''' WM_GETTEXTLENGTH (14) returns a control's text length without the terminating null, and
    ''' WM_GETTEXT (13) copies at most wParam characters, that null included, into the lParam
    ''' buffer, so a caller asks for the length first and then sends a buffer of length plus one.
    ''' </summary>
    Private Const WM_GETTEXTLENGTH As Integer = &HE

    'Declare APIs for setting/getting text
    <DllImport("vzdapi.dll",
        CharSet:=CharSet.Ansi, SetLastError:=True, ExactSpelling:=True, EntryPoint:="DapiStart")>
    Private Shared Function DapiStart(<MarshalAs(UnmanagedType.VBByRefStr)> ByRef AppName As String) As Boolean
    End Function
    ''' <summary>
    ''' Each vzdapi.dll import sets SetLastError, so Marshal.GetLastWin32Error can read the native
    ''' error code after a failed call; ExactSpelling means the entry point is looked up exactly as
    ''' written.
    ''' </summary>
    <DllImport("vzdapi.dll",
        CharSet:=CharSet.Ansi, SetLastError:=True, ExactSpelling:=True, EntryPoint:="DapiStop")>
    Private Shared Function DapiStop() As Integer
    End Function
    ''' <summary>
    ''' A Boolean return without MarshalAs is read as a four-byte Win32 BOOL, where any nonzero
    ''' value becomes True.
    ''' </summary>
    <DllImport("vzdapi.dll",
        CharSet:=CharSet.Ansi, SetLastError:=True, ExactSpelling:=True, EntryPoint:="DapiIsVZThere")>
    Private Shared Function DapiIsVZThere() As Boolean
    End Function
    ''' <summary>
    ''' VBByRefStr copies whatever the native side writes back into Buffer, so Buffer must already
    ''' hold at least length characters, for example Space(length); the function also returns a
    ''' separate String.
    ''' </summary>
    <DllImport("vzdapi.dll",
        CharSet:=CharSet.Ansi, SetLastError:=True, ExactSpelling:=True, EntryPoint:="DapiGetText")>
    Private Shared Function DapiGetText(<MarshalAs(UnmanagedType.VBByRefStr)> ByRef Buffer As String, length As Integer, Timeout As Integer) As String
    End Function
    <DllImport("vzdapi.dll",
        CharSet:=CharSet.Ansi, SetLastError:=True, ExactSpelling:=True, EntryPoint:="DapiSpeak")>
    Private Shared Function DapiSpeak(<MarshalAs(UnmanagedType.VBByRefStr)> ByRef txt As String, Timeout As Integer) As Boolean
    End Function
    ''' <summary>
    ''' Avatar and txt are both passed by reference, so any change the native side makes to either
    ''' string shows up in the caller's variables after the call.
    ''' </summary>
    <DllImport("vzdapi.dll",
        CharSet:=CharSet.Ansi, SetLastError:=True, ExactSpelling:=True, EntryPoint:="DapiESP")>
    Private Shared Function DapiESP(<MarshalAs(UnmanagedType.VBByRefStr)> ByRef Avatar As String, <MarshalAs(UnmanagedType.VBByRefStr)> ByRef txt As String, Timeout As Integer) As Boolean
    End Function
    ''' <summary>
    ''' Unlike the other vzdapi.dll imports, this one is Friend, so code elsewhere in the assembly
    ''' can call it; ButtonNumber is marshaled as a 16-bit value.
    ''' </summary>
    <DllImport("vzdapi.dll",
        CharSet:=CharSet.Ansi, SetLastError:=True, ExactSpelling:=True, EntryPoint:="DapiIsButtonActive")>
    Friend Shared Function DapiIsButtonActive(ButtonNumber As Short) As Boolean
    End Function
    'Declare API for applications-- "automatable"
    <DllImport("user32", CharSet:=CharSet.Ansi, SetLastError:=True, ExactSpelling:=True, EntryPoint:="FindWindowA")>
    Public Shared Function FindWindow(<MarshalAs(UnmanagedType.VBByRefStr)> ByRef lpClassName As String, <MarshalAs(UnmanagedType.VBByRefStr)> ByRef lpWindowName As String) As Integer
    End Function
    'Set control text
    <DllImport("user32", CharSet:=CharSet.Ansi, SetLastError:=True, ExactSpelling:=True, EntryPoint:="SetWindowTextA")>
    Public Shared Function SetWindowText(hwnd As Integer, <MarshalAs(UnmanagedType.VBByRefStr)> ByRef lpString As String) As Integer
    End Function
    'Send a message using SendMessage
    <DllImport("user32", CharSet:=CharSet.Ansi, SetLastError:=True, ExactSpelling:=True, EntryPoint:="SendMessageA")>
    Public Shared Function SendMessageByNum(hwnd As Integer, wMsg As Integer, wParam As Integer, lParam As Integer) As Integer
    End Function
    'This function sends a string
    <DllImport("user32", CharSet:=CharSet.Ansi, SetLastError:=True, ExactSpelling:=True, EntryPoint:="SendMessageA")>
    Public Shared Function SendMessageByString(hwnd As Integer, wMsg As Integer, wParam As Integer, <MarshalAs(UnmanagedType.VBByRefStr)> ByRef lParam As String) As Integer

    End Function


End Class
