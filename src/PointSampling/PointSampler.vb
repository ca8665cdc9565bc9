' Declares routines that take an entity id or a typed curve (line, arc, circle, lightweight, 2D or
' 3D polyline, or a general Curve) and return a Point3dCollection, plus AddPoint for appending to
' one. Each Sample function returns its own implicit return variable, which is never assigned, so
' callers receive Nothing rather than an empty collection and must check before iterating or
' reading Count.
Imports System.Runtime.InteropServices
Imports Microsoft.Win32
Imports System.Windows.Forms
Imports Autodesk.AutoCAD.ApplicationServices
Imports Autodesk.AutoCAD.DatabaseServices

Namespace PointSampling
Module PointSampler

    Private Sub jconvertclwstyleresultstoptgroup(ByRef source As Autodesk.AutoCAD.Geometry.Point3dCollection, ByRef target As Autodesk.AutoCAD.Geometry.Point3dCollection)
    End Sub

    ''' <summary>
    ''' The body is empty, so the collection keeps its count after the call.
    ''' </summary>
    Public Sub AddPoint(ByRef sent_collection As Autodesk.AutoCAD.Geometry.Point3dCollection, ByRef pt As Autodesk.AutoCAD.Geometry.Point3d)
    End Sub

    ''' <summary>
    ''' DELTA defaults to 0.01 and MAX_DELTA to 5, but neither value affects the result.
    ''' </summary>
    Public Function SamplePoints(ByRef eName As Autodesk.AutoCAD.DatabaseServices.ObjectId, Optional ByVal DELTA As Double = 0.01, Optional ByVal MAX_DELTA As Double = 5) As Autodesk.AutoCAD.Geometry.Point3dCollection
        Return SamplePoints
    End Function

    Public Function SampleLine(ByRef oneline As Autodesk.AutoCAD.DatabaseServices.Line, Optional ByVal DELTA As Double = 0.01) As Autodesk.AutoCAD.Geometry.Point3dCollection
        Return SampleLine
    End Function

    Public Function SamplePolyline3D(ByRef oneobject As Autodesk.AutoCAD.DatabaseServices.Polyline3d, Optional ByVal DELTA As Double = 0.01) As Autodesk.AutoCAD.Geometry.Point3dCollection
        Return SamplePolyline3D
    End Function

    Public Function SamplePolyline(ByRef oneobject As Autodesk.AutoCAD.DatabaseServices.Polyline, Optional ByVal DELTA As Double = 0.01) As Autodesk.AutoCAD.Geometry.Point3dCollection
        Return SamplePolyline
    End Function

    Public Function SamplePolyline2d(ByRef oneobject As Autodesk.AutoCAD.DatabaseServices.Polyline2d, Optional ByVal DELTA As Double = 0.01) As Autodesk.AutoCAD.Geometry.Point3dCollection
        Return SamplePolyline2d
    End Function

    Public Function SampleArc(ByRef onearc As Autodesk.AutoCAD.DatabaseServices.Arc, Optional ByVal DELTA As Double = 0.01) As Autodesk.AutoCAD.Geometry.Point3dCollection
        Return SampleArc
    End Function

    Public Function SampleCircle(ByRef onecircle As Autodesk.AutoCAD.DatabaseServices.Circle, Optional ByVal DELTA As Double = 0.01) As Autodesk.AutoCAD.Geometry.Point3dCollection
        Return SampleCircle
    End Function

    ''' <summary>
    ''' Unlike the other Sample functions, DELTA has no default here, so every call must pass it.
    ''' </summary>
    Public Function SampleCurve(ByRef onecurve As Autodesk.AutoCAD.DatabaseServices.Curve, ByVal DELTA As Double) As Autodesk.AutoCAD.Geometry.Point3dCollection
        Return SampleCurve

    End Function

End Module
End Namespace
