Namespace My.Resources

    ''' <summary>
    ''' The project's resources, read from My/Resources.resx.
    ''' </summary>
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    resourceMan = New Global.System.Resources.ResourceManager("EaseDisabled.Resources", GetType(Resources).Assembly)
                End If
                Return resourceMan
            End Get
        End Property

        Friend ReadOnly Property lorvotro_logo_tiny() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("lorvotro_logo_tiny"), System.Drawing.Bitmap)
            End Get
        End Property
    End Module
End Namespace
