Namespace My.Resources

    'The images that Form1's designer code reads, from Resources.resx.
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If resourceMan Is Nothing Then
                    resourceMan = New Global.System.Resources.ResourceManager("Cover_me.Resources", GetType(Resources).Assembly)
                End If
                Return resourceMan
            End Get
        End Property

        Friend ReadOnly Property grey_arrowDownGrey() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("grey_arrowDownGrey"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property grey_crossGrey() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("grey_crossGrey"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Untitled_11() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Untitled_11"), System.Drawing.Bitmap)
            End Get
        End Property
    End Module
End Namespace
