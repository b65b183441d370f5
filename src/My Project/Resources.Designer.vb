Namespace My.Resources

    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    resourceMan = New Global.System.Resources.ResourceManager("Scientific_Calculator2.Resources", GetType(Resources).Assembly)
                End If
                Return resourceMan
            End Get
        End Property

        Friend ReadOnly Property ico253() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("ico253"), System.Drawing.Bitmap)
            End Get
        End Property
    End Module
End Namespace
