' Stand-in for Tao.Platform.Windows.SimpleOpenGlControl (OpenGL drawing surface): a plain UserControl with the members the 3D form sets.
Namespace Tao.Platform.Windows
    Public Class SimpleOpenGlControl
        Inherits System.Windows.Forms.UserControl

        Public Property AccumBits As Byte
        Public Property AutoCheckErrors As Boolean
        Public Property AutoFinish As Boolean
        Public Property AutoMakeCurrent As Boolean
        Public Property AutoSwapBuffers As Boolean
        Public Property ColorBits As Byte
        Public Property DepthBits As Byte
        Public Property StencilBits As Byte

        ' No OpenGL context is made: the gl* calls of the stand-in need none.
        Public Sub InitializeContexts()
        End Sub
    End Class
End Namespace
