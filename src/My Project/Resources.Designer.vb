Namespace My.Resources

    'The project's resources, read from Resources.resx.
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If resourceMan Is Nothing Then
                    resourceMan = New Global.System.Resources.ResourceManager("Biorytmy.Resources", GetType(Resources).Assembly)
                End If
                Return resourceMan
            End Get
        End Property

        Friend ReadOnly Property x_click_but23() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("x_click_but23"), System.Drawing.Bitmap)
            End Get
        End Property
    End Module
End Namespace
