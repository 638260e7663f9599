Option Strict On
Option Explicit On


Namespace My.Resources

    'The project's resources, read from My\Resources.resx.
    Friend Module Resources

        Private ReadOnly resourceMan As New Global.System.Resources.ResourceManager("StreamProj.Resources", GetType(Resources).Assembly)

        Friend ReadOnly Property SmallBanner() As Global.System.Drawing.Bitmap
            Get
                Return CType(resourceMan.GetObject("SmallBanner"), Global.System.Drawing.Bitmap)
            End Get
        End Property
    End Module
End Namespace
