Namespace My.Resources

    ''' <summary>
    ''' The project's resources, from My Project\Resources.resx.
    ''' </summary>
    <Global.Microsoft.VisualBasic.HideModuleNameAttribute()> _
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    resourceMan = New Global.System.Resources.ResourceManager("Kitchen_Display_POS.Resources", GetType(Resources).Assembly)
                End If
                Return resourceMan
            End Get
        End Property

        ''' <summary>
        ''' The mark set into a box's picture when that box is selected.
        ''' </summary>
        Friend ReadOnly Property Selected() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Selected"), System.Drawing.Bitmap)
            End Get
        End Property

    End Module

End Namespace
