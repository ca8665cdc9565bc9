' Gathers AutoCAD-side helpers in one module: a native import of acedGrDraw from acad.exe, a
' shared IsInitialized flag, and functions over angles, points, areas, entities, selections,
' settings and Windows Forms lists. Each function body here returns the default of its type (0,
' Nothing, or the default Point3d or ObjectId), and each Sub body is empty. Because they sit in a
' Module, all members are implicitly Shared, so any caller in the namespace reaches them without
' an instance and sees the same IsInitialized value. The acedGrDraw declaration has an empty body:
' DllImport routes calls to the native export, double arrays marshal as pointers to their first
' element, and SetLastError lets Marshal.GetLastWin32Error read the native error afterwards.
Imports System.Runtime.InteropServices
Imports System.Text.RegularExpressions
Imports System.IO
Imports Microsoft.Win32
Imports System.Windows.Forms
Imports System.Drawing
Imports Autodesk.AutoCAD.ApplicationServices
Imports Autodesk.AutoCAD.DatabaseServices
Imports Autodesk.AutoCAD.Geometry
Imports Autodesk.AutoCAD.GraphicsInterface
Imports Autodesk.AutoCAD.Runtime
Imports Autodesk.AutoCAD.EditorInput
Imports Autodesk.AutoCAD.Colors

Namespace AutoCadBridge
Module AcadApi

#Region "Handy Helper Functions for General Use"

    ''' <summary>
    ''' One value shared by every caller of the module; it starts False, and no member shown here
    ''' assigns it.
    ''' </summary>
    Public IsInitialized As Boolean

    'Generic Drawing Function
    <DllImport("acad.exe", EntryPoint:="acedGrDraw", CharSet:=CharSet.Auto,
SetLastError:=True)>
    Public Function acedGrDraw(ByVal p0() As Double,
ByVal p1() As Double, ByVal p2 As Integer, ByVal p3 As Integer) As Integer
    End Function

    ''' <summary>
    ''' The body is empty, so calling it leaves IsInitialized and everything else as it was.
    ''' </summary>
    Public Sub ClearState()
    End Sub

    ''' <summary>
    ''' The message is accepted and discarded, so nothing is written anywhere.
    ''' </summary>
    Public Sub WriteLog(ByVal message As String)
    End Sub

    ''' <summary>
    ''' Returns 0 for any input, so ToRadians(180) gives 0; ToDegrees below behaves the same.
    ''' </summary>
    Public Function ToRadians(ByVal value As Double) As Double
        Return 0
    End Function

    Public Function ToDegrees(ByVal value As Double) As Double
        Return 0
    End Function

    ''' <summary>
    ''' The four Read functions take no arguments and each returns 0.
    ''' </summary>
    Public Function ReadDoubleSetting() As Double
        Return 0
    End Function

    Public Function ReadTolerance() As Double
        Return 0
    End Function

    Public Function ReadScale() As Double
        Return 0
    End Function

    Public Function ReadElevation() As Double
        Return 0
    End Function

    ''' <summary>
    ''' Both name and id are ignored and the result is Nothing, so compare it with a layer name only
    ''' after guarding for Nothing.
    ''' </summary>
    Public Function GetEntityLayer(ByVal name As String, ByVal id As ObjectId) As String
        Return Nothing
    End Function

    ''' <summary>
    ''' precision defaults to 7 and upperCase to False, but the result is Nothing whatever is
    ''' passed.
    ''' </summary>
    Public Function FormatLabel(ByVal text As String, Optional ByVal precision As Integer = 7, Optional ByVal upperCase As Boolean = False) As String
        Return Nothing
    End Function

    Public Function ReadUserInput() As String
        Return Nothing
    End Function

    ''' <summary>
    ''' Return Nothing on a structure yields its default value, here a default ObjectId rather than
    ''' a null reference, so callers cannot test the result with Is Nothing.
    ''' </summary>
    Public Function PickEntity() As ObjectId
        Return Nothing
    End Function

    Public Function GetLastEntity() As ObjectId
        Return Nothing
    End Function

    Public Function FindEntityByName(ByVal name As String) As ObjectId
        Return Nothing
    End Function

    ''' <summary>
    ''' ByRef on a ComboBox would let the callee replace the caller's variable itself, not just fill
    ''' the control; the body is empty, so the list stays as it was.
    ''' </summary>
    Public Sub FillComboLayers(ByRef combo As ComboBox, Optional ByVal filter As String = "*")
    End Sub

    Public Sub ClearComboBox(ByRef combo As ComboBox)
    End Sub

    Public Sub SelectFirstItem(ByRef combo As ComboBox)
    End Sub

    Public Sub FillListBox(ByRef list As ListBox, Optional ByVal filter As String = "*")
    End Sub

    Public Sub FillComboBlocks(ByRef combo As ComboBox, Optional ByVal filter As String = "*")
    End Sub

    ''' <summary>
    ''' Point3d is a structure, so Return Nothing gives the point with all three coordinates 0:
    ''' OffsetPoint at (5,5,0) with dx 1 and dy 2 yields (0,0,0).
    ''' </summary>
    Public Function OffsetPoint(ByVal point As Point3d, ByVal dx As Double, ByVal dy As Double) As Point3d
        Return Nothing
    End Function

    ''' <summary>
    ''' values is ByRef, so the callee could swap in a different array; the result is the default
    ''' Point3d at the origin.
    ''' </summary>
    Public Function ArrayToPoint(ByRef values() As Double, ByVal dx As Double, ByVal dy As Double) As Point3d
        Return Nothing
    End Function

    Public Function ShiftPointX(ByVal point As Point3d, ByVal dx As Double) As Point3d
        Return Nothing
    End Function

    Public Function ShiftPointY(ByVal point As Point3d, ByVal dy As Double) As Point3d
        Return Nothing
    End Function

    Public Function MeasureDistance(ByVal point1 As Point3d, ByVal point2 As Point3d) As Double
        Return 0
    End Function

    ''' <summary>
    ''' Returns 0 for any two arrays, including arrays of different lengths or Nothing.
    ''' </summary>
    Public Function DotProduct(ByRef vector1() As Double, ByRef vector2() As Double) As Double
        Return 0
    End Function

    Public Function MeasureAngle(ByVal point1 As Point3d, ByVal point2 As Point3d) As Double
        Return 0
    End Function

    ''' <summary>
    ''' The coordinates are ByRef, so the callee could write back into the caller's variables; the
    ''' area returned is 0.
    ''' </summary>
    Public Function ComputeQuadArea(ByRef x1 As Double, ByRef y1 As Double, ByRef x2 As Double, ByRef y2 As Double) As Double
        Return 0
    End Function

    Public Function ComputeQuadPerimeter(ByRef x1 As Double, ByRef y1 As Double, ByRef x2 As Double, ByRef y2 As Double) As Double
        Return 0
    End Function

    Public Function ComputeDirection(ByVal point1 As Point3d, ByVal point2 As Point3d) As Double
        Return 0
    End Function

    Public Function ComputeTriangleArea(ByRef x1 As Double, ByRef y1 As Double, ByRef x2 As Double, ByRef y2 As Double, ByRef x3 As Double, ByRef y3 As Double) As Double
        Return 0
    End Function

    ''' <summary>
    ''' Both ByRef strings keep their values, because the body is empty.
    ''' </summary>
    Public Sub SwapStrings(ByRef first As String, ByRef second As String)
    End Sub

    ''' <summary>
    ''' name is left unchanged; filter defaults to "*", as in the other list helpers.
    ''' </summary>
    Public Sub NormalizeLayerName(ByRef name As String, Optional ByVal filter As String = "*")
    End Sub

    Public Sub NormalizeBlockName(ByRef name As String, Optional ByVal filter As String = "*")
    End Sub

    Public Sub RefreshDisplay()
    End Sub

    Public Function GetEntityType(ByVal id As ObjectId) As String
        Return Nothing
    End Function

    Public Function GetObjectIdByHandle(ByVal handle As String) As ObjectId
        Return Nothing
    End Function

    Public Sub HighlightEntity(ByVal id As ObjectId)
    End Sub

    ''' <summary>
    ''' This and the three SelectBy variants share one parameter list with "*" defaults and each
    ''' returns Nothing instead of an empty array, so reading .Length or looping over the result
    ''' throws NullReferenceException.
    ''' </summary>
    Public Function SelectEntities(ByVal entityType As String, Optional ByVal layer As String = "*", Optional ByVal blockName As String = "*") As ObjectId()
        Return Nothing
    End Function

    Public Function SelectByLayer(ByVal entityType As String, Optional ByVal layer As String = "*", Optional ByVal blockName As String = "*") As ObjectId()
        Return Nothing
    End Function

    Public Function SelectByBlock(ByVal entityType As String, Optional ByVal layer As String = "*", Optional ByVal blockName As String = "*") As ObjectId()
        Return Nothing
    End Function

    Public Function SelectByColor(ByVal entityType As String, Optional ByVal layer As String = "*", Optional ByVal blockName As String = "*") As ObjectId()
        Return Nothing
    End Function

    ''' <summary>
    ''' Returns Nothing for every path.
    ''' </summary>
    Public Function ExpandPath(ByVal path As String) As String
        Return Nothing
    End Function

    ''' <summary>
    ''' Defaults give an open, 2D shape on an empty layer name; this and CreatePolygon add nothing
    ''' to the drawing and return a default ObjectId.
    ''' </summary>
    Public Function CreatePolyline(ByVal points As Point3dCollection, Optional ByVal closed As Boolean = False, Optional ByVal layer As String = "", Optional ByVal is3d As Boolean = False) As ObjectId
        Return Nothing
    End Function

    Public Function CreatePolygon(ByVal points As Point3dCollection, Optional ByVal closed As Boolean = False, Optional ByVal layer As String = "", Optional ByVal is3d As Boolean = False) As ObjectId
        Return Nothing
    End Function

    ''' <summary>
    ''' Returns 0 even for a non-empty collection.
    ''' </summary>
    Public Function CountVertices(ByVal points As Point3dCollection, Optional ByVal layer As String = "") As Integer
        Return 0
    End Function

    Public Function ToDoubleValue(ByRef value As Object) As Double
        Return 0
    End Function

    ''' <summary>
    ''' No row is added, and the ByRef grid and point are left untouched.
    ''' </summary>
    Public Sub WriteGridRow(ByRef grid As DataGridView, ByRef point As Point3d, ByVal value As Double, Optional ByVal label As String = "")
    End Sub

    Public Function ComputeChordLength(ByVal point1 As Point3d, ByVal point2 As Point3d) As Double
        Return 0
    End Function

    Public Function ComputeRectArea(ByRef x1 As Double, ByRef y1 As Double, ByRef x2 As Double, ByRef y2 As Double) As Double
        Return 0
    End Function

    Public Function ComputeRectPerimeter(ByRef x1 As Double, ByRef y1 As Double, ByRef x2 As Double, ByRef y2 As Double) As Double
        Return 0
    End Function

    Public Function ComputeSlope(ByVal point1 As Point3d, ByVal point2 As Point3d) As Double
        Return 0
    End Function

    Public Function ComputePrismVolume(ByRef x1 As Double, ByRef y1 As Double, ByRef x2 As Double, ByRef y2 As Double, ByRef x3 As Double, ByRef y3 As Double) As Double
        Return 0
    End Function

#End Region

    ''' <summary>
    ''' Regex has a protected parameterless constructor, which the implicit constructor here calls,
    ''' so the subclass builds without a pattern; ExtractMatch is Shared, uses no instance pattern,
    ''' and returns Nothing.
    ''' </summary>
    Public Class ExpressionMatcher
        Inherits Regex

        Public Shared Function ExtractMatch(ByVal text As String) As String
            Return Nothing
        End Function

    End Class


End Module
End Namespace
