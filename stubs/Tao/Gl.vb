' Stand-in for Tao.OpenGl (OpenGL binding): the gl* calls and GL_* constants the 3D drawing uses. No renderer: the calls draw nothing.
Namespace Tao.OpenGl
    Public Class Gl
        Public Const GL_LINES As Integer = &H1
        Public Const GL_LINE_LOOP As Integer = &H2
        Public Const GL_DEPTH_BUFFER_BIT As Integer = &H100
        Public Const GL_SRC_ALPHA As Integer = &H302
        Public Const GL_ONE_MINUS_SRC_ALPHA As Integer = &H303
        Public Const GL_POINT_SMOOTH As Integer = &HB10
        Public Const GL_LINE_SMOOTH As Integer = &HB20
        Public Const GL_DEPTH_TEST As Integer = &HB71
        Public Const GL_BLEND As Integer = &HBE2
        Public Const GL_POINT_SMOOTH_HINT As Integer = &HC51
        Public Const GL_LINE_SMOOTH_HINT As Integer = &HC52
        Public Const GL_TEXTURE_2D As Integer = &HDE1
        Public Const GL_NICEST As Integer = &H1102
        Public Const GL_COMPILE As Integer = &H1300
        Public Const GL_UNSIGNED_BYTE As Integer = &H1401
        Public Const GL_MODELVIEW As Integer = &H1700
        Public Const GL_PROJECTION As Integer = &H1701
        Public Const GL_FLAT As Integer = &H1D00
        Public Const GL_ENABLE_BIT As Integer = &H2000
        Public Const GL_COLOR_BUFFER_BIT As Integer = &H4000
        Public Const GL_BGR_EXT As Integer = &H80E0

        Public Shared Sub glBegin(ByVal mode As Integer)
        End Sub
        Public Shared Sub glEnd()
        End Sub
        Public Shared Sub glBlendFunc(ByVal sfactor As Integer, ByVal dfactor As Integer)
        End Sub
        Public Shared Sub glClear(ByVal mask As Integer)
        End Sub
        Public Shared Sub glClearColor(ByVal red As Single, ByVal green As Single, ByVal blue As Single, ByVal alpha As Single)
        End Sub
        Public Shared Sub glColor3f(ByVal red As Single, ByVal green As Single, ByVal blue As Single)
        End Sub
        Public Shared Sub glColor4f(ByVal red As Single, ByVal green As Single, ByVal blue As Single, ByVal alpha As Single)
        End Sub
        Public Shared Sub glEnable(ByVal cap As Integer)
        End Sub
        Public Shared Sub glDisable(ByVal cap As Integer)
        End Sub
        Public Shared Sub glFlush()
        End Sub
        Public Shared Sub glHint(ByVal target As Integer, ByVal mode As Integer)
        End Sub
        Public Shared Sub glLoadIdentity()
        End Sub
        Public Shared Sub glMatrixMode(ByVal mode As Integer)
        End Sub
        ''' <summary>
        ''' The bounds are not checked. OpenGL flags an invalid value when left equals right, bottom
        ''' equals top or zNear equals zFar, but here any six numbers are accepted.
        ''' </summary>
        Public Shared Sub glOrtho(ByVal left As Double, ByVal right As Double, ByVal bottom As Double, ByVal top As Double, ByVal zNear As Double, ByVal zFar As Double)
        End Sub
        ''' <summary>
        ''' No matrix stack is kept here. OpenGL records a stack overflow or underflow error when
        ''' pushes and pops are unbalanced, but these calls never fail however they are paired.
        ''' </summary>
        Public Shared Sub glPushMatrix()
        End Sub
        Public Shared Sub glPopMatrix()
        End Sub
        Public Shared Sub glPushAttrib(ByVal mask As Integer)
        End Sub
        ' Nothing is rendered, so nothing is read: the caller's buffer is left as it is.
        Public Shared Sub glReadPixels(ByVal x As Integer, ByVal y As Integer, ByVal width As Integer, ByVal height As Integer, ByVal format As Integer, ByVal type As Integer, ByVal pixels As IntPtr)
        End Sub
        Public Shared Sub glRotatef(ByVal angle As Single, ByVal x As Single, ByVal y As Single, ByVal z As Single)
        End Sub
        Public Shared Sub glScalef(ByVal x As Single, ByVal y As Single, ByVal z As Single)
        End Sub
        Public Shared Sub glShadeModel(ByVal mode As Integer)
        End Sub
        Public Shared Sub glTranslatef(ByVal x As Single, ByVal y As Single, ByVal z As Single)
        End Sub
        Public Shared Sub glVertex3f(ByVal x As Single, ByVal y As Single, ByVal z As Single)
        End Sub
        Public Shared Sub glViewport(ByVal x As Integer, ByVal y As Integer, ByVal width As Integer, ByVal height As Integer)
        End Sub
    End Class
End Namespace
