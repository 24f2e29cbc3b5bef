Namespace My.Resources

    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    resourceMan = New Global.System.Resources.ResourceManager("Infovesy_8.Resources", GetType(Resources).Assembly)
                End If
                Return resourceMan
            End Get
        End Property

        ' The background picture of the protocols window (Form2).
        Friend ReadOnly Property protokols1() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("protokols1"), Global.System.Drawing.Bitmap)
            End Get
        End Property
    End Module
End Namespace
