Namespace My.Resources

    ''' <summary>
    ''' Strongly typed access to the pictures in My Project\Resources.resx.
    ''' </summary>
    <Global.Microsoft.VisualBasic.HideModuleNameAttribute()>
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If resourceMan Is Nothing Then
                    resourceMan = New Global.System.Resources.ResourceManager("Exp___DepartureBoard.Resources", GetType(Resources).Assembly)
                End If
                Return resourceMan
            End Get
        End Property

        ''' <summary>
        ''' The "no trains" picture shown on the empty board.
        ''' </summary>
        Friend ReadOnly Property icon_notrains() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("icon_notrains"), Global.System.Drawing.Bitmap)
            End Get
        End Property
    End Module
End Namespace
