' Stand-in for Tao.FreeGlut (GLUT binding): the glut* calls the 3D drawing uses. No renderer: the calls draw nothing.
Namespace Tao.FreeGlut
    Public Class Glut
        Public Const GLUT_STROKE_MONO_ROMAN As Integer = 1

        Public Shared Sub glutInit()
        End Sub
        Public Shared Sub glutSolidCube(ByVal size As Double)
        End Sub
        Public Shared Sub glutSolidCone(ByVal base As Double, ByVal height As Double, ByVal slices As Integer, ByVal stacks As Integer)
        End Sub
        Public Shared Sub glutSolidCylinder(ByVal radius As Double, ByVal height As Double, ByVal slices As Integer, ByVal stacks As Integer)
        End Sub
        Public Shared Sub glutStrokeString(ByVal font As Integer, ByVal text As String)
        End Sub
    End Class
End Namespace
