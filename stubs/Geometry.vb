' Stand-in for Civil 3D's Autodesk.AutoCAD.Geometry: the point types that src/ names.
Namespace Autodesk.AutoCAD.Geometry

    Public Structure Point3d
        Public ReadOnly Property X As Double
        Public ReadOnly Property Y As Double
        Public ReadOnly Property Z As Double

        Public Sub New(x As Double, y As Double, z As Double)
            Me.X = x
            Me.Y = y
            Me.Z = z
        End Sub
    End Structure

    Public Structure Point2d
        Public ReadOnly Property X As Double
        Public ReadOnly Property Y As Double

        Public Sub New(x As Double, y As Double)
            Me.X = x
            Me.Y = y
        End Sub
    End Structure

    ''' <summary>
    ''' Empty here, unlike AutoCAD's, which holds a list of Point3d.
    ''' </summary>
    Public Class Point3dCollection
    End Class
End Namespace
