Namespace My.Resources

    ''' <summary>
    ''' A strongly-typed resource module for looking up the bitmaps in Resources.resx.
    ''' </summary>
    <Global.Microsoft.VisualBasic.HideModuleName()>
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If resourceMan Is Nothing Then
                    resourceMan = New Global.System.Resources.ResourceManager("AlienSimulator.Resources", GetType(Resources).Assembly)
                End If
                Return resourceMan
            End Get
        End Property

        Friend ReadOnly Property ET_12000_1005_0002() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("ET_12000_1005_0002"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property ET_12000_1005_0003() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("ET_12000_1005_0003"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property ET_12000_1005_0500() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("ET_12000_1005_0500"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property ET_12000_1010_0200() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("ET_12000_1010_0200"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property ET_12000_1010_0201() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("ET_12000_1010_0201"), System.Drawing.Bitmap)
            End Get
        End Property
    End Module
End Namespace
