Namespace My.Resources

    ''' <summary>
    ''' The program's own pictures, from My Project\Resources.resx.
    ''' </summary>
    <Global.Microsoft.VisualBasic.HideModuleNameAttribute()>
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If resourceMan Is Nothing Then
                    resourceMan = New Global.System.Resources.ResourceManager("Bingo_Card.Resources", GetType(Resources).Assembly)
                End If
                Return resourceMan
            End Get
        End Property

        ''' <summary>
        ''' The About box's background, 192 by 248.
        ''' </summary>
        Friend ReadOnly Property AboutBingo() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("AboutBingo"), Global.System.Drawing.Bitmap)
            End Get
        End Property
    End Module
End Namespace
