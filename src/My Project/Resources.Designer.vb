Namespace My.Resources

    'The coin faces of the toss, read from Resources.resx (embedded as Pile_ou_Face.Resources).
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If resourceMan Is Nothing Then
                    resourceMan = New Global.System.Resources.ResourceManager("Pile_ou_Face.Resources", GetType(Resources).Assembly)
                End If
                Return resourceMan
            End Get
        End Property

        Friend ReadOnly Property _1() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("_1"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property _28() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("_28"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property _37() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("_37"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property _46() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("_46"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property _5() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("_5"), Global.System.Drawing.Bitmap)
            End Get
        End Property
    End Module
End Namespace
