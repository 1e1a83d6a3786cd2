' Part of a Windows Forms form that holds game state: ten cards, each kept as five string lists
' (one per letter in bingoArr), plus flags, pattern lists and counters. Every field starts with
' its initial value when a form instance is created. The constructor builds the designer controls,
' and Dispose releases the designer's components before the base form cleans up.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Read from application settings once, when the form is created, so later changes to the
    ''' setting do not update this field.
    ''' </summary>
    Public ConnectionSpeed As Integer = My.Settings.ConnectionSpeed
    Private WorldNotFound As Boolean = False

    ''' <summary>
    ''' One Random per form, so successive draws come from a single seeded sequence.
    ''' </summary>
    Private random As Random = New Random()

    ''' <summary>
    ''' The card number and the letter suffix name each list, and the letter matches an entry in
    ''' bingoArr; all fifty lists start empty.
    ''' </summary>
    Private strCard1B As New List(Of String)()
    Private strCard1I As New List(Of String)()
    Private strCard1N As New List(Of String)()
    Private strCard1G As New List(Of String)()
    Private strCard1O As New List(Of String)()

    Private strCard2B As New List(Of String)()
    Private strCard2I As New List(Of String)()
    Private strCard2N As New List(Of String)()
    Private strCard2G As New List(Of String)()
    Private strCard2O As New List(Of String)()

    Private strCard3B As New List(Of String)()
    Private strCard3I As New List(Of String)()
    Private strCard3N As New List(Of String)()
    Private strCard3G As New List(Of String)()
    Private strCard3O As New List(Of String)()

    Private strCard4B As New List(Of String)()
    Private strCard4I As New List(Of String)()
    Private strCard4N As New List(Of String)()
    Private strCard4G As New List(Of String)()
    Private strCard4O As New List(Of String)()

    Private strCard5B As New List(Of String)()
    Private strCard5I As New List(Of String)()
    Private strCard5N As New List(Of String)()
    Private strCard5G As New List(Of String)()
    Private strCard5O As New List(Of String)()

    Private strCard6B As New List(Of String)()
    Private strCard6I As New List(Of String)()
    Private strCard6N As New List(Of String)()
    Private strCard6G As New List(Of String)()
    Private strCard6O As New List(Of String)()

    Private strCard7B As New List(Of String)()
    Private strCard7I As New List(Of String)()
    Private strCard7N As New List(Of String)()
    Private strCard7G As New List(Of String)()
    Private strCard7O As New List(Of String)()

    Private strCard8B As New List(Of String)()
    Private strCard8I As New List(Of String)()
    Private strCard8N As New List(Of String)()
    Private strCard8G As New List(Of String)()
    Private strCard8O As New List(Of String)()

    Private strCard9B As New List(Of String)()
    Private strCard9I As New List(Of String)()
    Private strCard9N As New List(Of String)()
    Private strCard9G As New List(Of String)()
    Private strCard9O As New List(Of String)()

    Private strCard10B As New List(Of String)()
    Private strCard10I As New List(Of String)()
    Private strCard10N As New List(Of String)()
    Private strCard10G As New List(Of String)()
    Private strCard10O As New List(Of String)()


    Private flagBingo As Boolean = False
    Private flagJackpot As Boolean = False

    Dim number As String = ""
    ''' <summary>
    ''' VB array bounds are inclusive, so New Integer(11) gives twelve elements, indices 0 through
    ''' 11.
    ''' </summary>
    Dim arrInt As Integer() = New Integer(11) {}

    Dim strTwo As New ArrayList()
    Dim strThree As New ArrayList()
    Dim oneDiagonalArr As New ArrayList()
    Dim eighteenSpotArr As New ArrayList()
    Dim twoLineArr As New ArrayList()
    Dim threeLineArr As New ArrayList()
    Dim innerArr As New ArrayList()
    Dim outsideArr As New ArrayList()
    ''' <summary>
    ''' Letter order sets the indices: B is 0 and O is 4.
    ''' </summary>
    Dim bingoArr As New ArrayList(New String() {"B", "I", "N", "G", "O"})

    Private counter As Integer = 0
    Private leftNumbers As Integer = 75
    Private blockNumber As String = ""
    Dim afterBingoCount As Integer = 0

    ''' <summary>
    ''' InitializeComponent must run before any control on the form is used.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Finally makes the base Dispose run even if disposing the components throws.
        Try
            ' When disposing is False, the call comes from the finalizer, so managed components
            ' are left alone.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer

End Class
