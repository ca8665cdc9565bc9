' Registers an AutoCAD command class and extension application, and supplies small helper types
' for its commands. The assembly-level CommandClass attribute points AutoCAD at
' SYVIREX_C3DIL_Tools, whose CommandMethod attributes bind typed command names to its methods.
' Some methods answer to two names. AutoCAD drives the class lifetime through Initialize on load
' and Terminate at shutdown. The road-elevation command shows a settings dialog modally. Helpers
' in the TalbeTia namespace hold selection data, give an ordinal sort key, fill a checked list
' with corridor names from the active drawing, and compute polar offsets and angles from the X
' axis.
Imports System.Security
Imports System.Management
Imports System.Runtime.InteropServices

Imports System.Windows.Forms
Imports System.Web.Services
Imports System.ServiceModel
Imports System.Math
Imports Autodesk.AutoCAD.Runtime
Imports Autodesk.AutoCAD.ApplicationServices
Imports Autodesk.AutoCAD.Geometry
Imports Autodesk.AutoCAD.DatabaseServices
Imports Autodesk.Civil.DatabaseServices.Styles
Imports Autodesk.AutoCAD.EditorInput
Imports Autodesk.Civil.DatabaseServices
Imports Autodesk.Civil.ApplicationServices
Imports Autodesk.AutoCAD.Colors
Imports Autodesk.AutoCAD.Windows

<Assembly: CommandClass(GetType(TalbeTia.RDVC3DILTools.SYVIREX_C3DIL_Tools))> 
Namespace TalbeTia.RDVC3DILTools

    ''' <summary>
    ''' The command methods are instance members, so AutoCAD creates an instance of this class per
    ''' document when a command first runs there. Instance fields are therefore kept per document,
    ''' while Shared fields span all documents.
    ''' </summary>
    Public Class SYVIREX_C3DIL_Tools
        Implements Autodesk.AutoCAD.Runtime.IExtensionApplication

        Public DebugLevel As Integer

        Private sessionText As String
        Private securityData As clPD5Dsec
        Private sessionValue As Long

        ''' <summary>
        ''' Shared, so one value is seen by every instance and every document in the session.
        ''' </summary>
        Private Shared sharedFactor As Double

        Public Sub SetFormPosition(ByRef value As System.Windows.Forms.Form)

        End Sub

        ''' <summary>
        ''' AutoCAD calls this once when it loads the assembly, before any of its commands can run.
        ''' </summary>
        Public Sub Initialize() Implements Autodesk.AutoCAD.Runtime.IExtensionApplication.Initialize

        End Sub

        ''' <summary>
        ''' AutoCAD calls this when it shuts down, since a loaded managed assembly stays loaded for
        ''' the session.
        ''' </summary>
        Public Sub Terminate() Implements Autodesk.AutoCAD.Runtime.IExtensionApplication.Terminate

        End Sub

        ''' <summary>
        ''' Each CommandMethod name becomes a global command typed at the AutoCAD command line.
        ''' </summary>
        <CommandMethod("SYVIREX_MScale")> _
        Public Sub MetricScale()

        End Sub
        <CommandMethod("SYVIREX_MScale2")> _
        Public Sub MetricScale2()

        End Sub


        <CommandMethod("SYVIREX_SurfFromdisReg")> _
        Public Sub SurfFromdisReg()

        End Sub

        <CommandMethod("SYVIREX_ImportDisReg")> _
        Public Sub ImportDisReg()

        End Sub

        ''' <summary>
        ''' Two attributes register both names for one handler, so either typed name runs the same
        ''' method.
        ''' </summary>
        <CommandMethod("C3DILEXPORTREGDIS")> _
        <CommandMethod("SYVIREX_EXPORTREGDIS")> _
        Public Sub C3DILEXPORTREGDIS()

        End Sub

        <CommandMethod("MAKEDIS")> _
        Public Sub C3DILMAKEDIS()

        End Sub


        <CommandMethod("SYVIREX_Surface2Dis")> _
        Public Sub Surface2Dis()

        End Sub
        <CommandMethod("SYVIREX_SurfaceBou")> _
        Public Sub SurfaceBou()

        End Sub

        <CommandMethod("SYVIREX_SurfacePointsAnnotation1")> _
        Public Sub SurfacePointsAnnotation1()

        End Sub

        <CommandMethod("SYVIREX_PGroup2REG")> _
        Public Sub PGroup2REG()

        End Sub

        <CommandMethod("C3DILPointsByAOE")> _
        Public Sub PointsByAoe()

        End Sub

        ''' <summary>
        ''' The short name PRBA and the long name reach the same handler.
        ''' </summary>
        <CommandMethod("PRBA")> _
        <CommandMethod("C3DILReportPointsByAlingment")> _
        Public Sub C3DILPoRrep_LS_Offs()

        End Sub

        <CommandMethod("C3DILPointsVSSurfaceCompare")> _
        Public Sub PointAndSurfaceElevation()

        End Sub

        <CommandMethod("C3DILRotatePointsByObjects")> _
        Public Sub RotatePointsByObjects()

        End Sub

        <CommandMethod("C3DILRotatePointsByAlignment")> _
        Public Sub RotatePointsByAlignment()

        End Sub

        <CommandMethod("SYVIREX_ConvertAxis")> _
        Public Sub ConvertAxis()

        End Sub

        <CommandMethod("SYVIREX_CLElev")> _
        Public Sub CLElev()

        End Sub

        <CommandMethod("SYVIREX_FastProfiles")> _
        Public Sub FastProfiles()

        End Sub

        <CommandMethod("SYVIREX_PLine2Plof")> _
        Public Sub PLine2Plof()

        End Sub

        <CommandMethod("SYVIREX_SYVIREXJunctions")> _
        Public Sub SYVIREXJunctions()

        End Sub

        <CommandMethod("SYVIREX_RoadElevations")> _
        Public Sub RoadElevations()
            ' Using disposes the form once the dialog closes. ShowModalDialog parents the form to
            ' the AutoCAD window and blocks this command until the user closes it.
            Using oForm As New App.ProfileElevation.ElevationSettingsForm
                Autodesk.AutoCAD.ApplicationServices.Application.ShowModalDialog(oForm)
            End Using
        End Sub
        <CommandMethod("OM_ProfileViewAreas")> _
        Public Sub ProfileViewAreas()

        End Sub
        <CommandMethod("OM_RailSlopUpdates")> _
        Public Sub RailSlopUpdates()

        End Sub

        ''' <summary>
        ''' UsePickSet lets the command read objects the user had already selected before starting
        ''' it.
        ''' </summary>
        <CommandMethod("SYVIREX_CrossSectionLabels", CommandFlags.UsePickSet)> _
        Public Sub CrossSectionLabels()

        End Sub

        <CommandMethod("SYVIREX_Objects2Sections")> _
        Public Sub Objects2Sections()

        End Sub

        <CommandMethod("SYVIREX_SubAssemblieFillShow_on")> _
        Public Sub SubAssemblieFillShow_On()

        End Sub

        <CommandMethod("SYVIREX_SubAssemblieFillShow_off")> _
        Public Sub SubAssemblieFillShow_off()

        End Sub

        <CommandMethod("SYVIREX_SubAssemblieMarkerShow_on")> _
        Public Sub SubAssemblieMarkerShow_On()

        End Sub

        <CommandMethod("SYVIREX_SubAssemblieMarkerShow_off")> _
        Public Sub SubAssemblieMarkerShow_off()

        End Sub


        <CommandMethod("SYVIREX_SubAssemblieLinks_bylayer")> _
        Public Sub SubAssemblieLinks_bylayer()

        End Sub

        ''' <summary>
        ''' Both names run the same annotation handler.
        ''' </summary>
        <CommandMethod("SYVIREX_TINVolumeGridAnnon")> _
        <CommandMethod("SYVIREX_CompVolGridAnnot")> _
        Public Sub CompVolGridAnnot()

        End Sub
        <CommandMethod("SYVIREX_CompVolAnnot")> _
        <CommandMethod("SYVIREX_TINVolumeTriangAnnon")> _
        Public Sub CompVolAnnot()

        End Sub

        <CommandMethod("SYVIREX_GRIDVolumeGridAnnon")> _
        <CommandMethod("SYVIREX_GridAnnot")> _
        Public Sub GridVolumeSurfaceAnnot()

        End Sub

        <CommandMethod("SYVIREX_ViewGridAnnot")> _
        Public Sub ViewportCoordinatesGrid()
        End Sub

    End Class
End Namespace

Namespace TalbeTia

    ''' <summary>
    ''' A plain mutable record with public fields and no behavior. Strings start as Nothing, numbers
    ''' as 0 and InUse as False.
    ''' </summary>
    Public Class SelectedObjectItem

        Public oType As String
        Public oOutputType As String
        Public oName As String
        Public oLayer As String
        Public iCount As Integer

        Public dMinElev As Double
        Public dMaxElev As Double

        Public InUse As Boolean

    End Class

    ''' <summary>
    ''' Instances can be ordered with Array.Sort or List.Sort through IComparable.
    ''' </summary>
    Public Class SortByLSOffs
        Implements IComparable

        Public LSOffs As String
        Public ID As Integer

        ''' <summary>
        ''' Orders by LSOffs, compared ordinally; ID plays no part.
        ''' </summary>
        Public Function CompareTo(ByVal obj As Object) As Integer Implements System.IComparable.CompareTo
            ' CType throws if obj is not a SortByLSOffs. CompareOrdinal compares character codes,
            ' so "10" sorts before "9" because '1' is below '9'. A Nothing LSOffs sorts before any
            ' string.
            Return String.CompareOrdinal(LSOffs, CType(obj, SortByLSOffs).LSOffs)
        End Function
    End Class
    Public Class test
        Public Shared Sub fFillCorridorComboList(ByVal combo As CheckedListBox)
            ' Throws a null reference if no drawing is open, because MdiActiveDocument is then
            ' Nothing.
            Dim acCurDb As Database = Autodesk.AutoCAD.ApplicationServices.Application.DocumentManager.MdiActiveDocument.Database
            ' The transaction is never committed, so disposing it aborts it. That is harmless here
            ' because the corridors are only opened for reading.
            Using acTrans = acCurDb.TransactionManager.StartTransaction
                ' Walks the corridor ids of the Civil 3D document that matches the active drawing,
                ' in collection order.
                For Each oCorridorId As ObjectId In CivilApplication.ActiveDocument.CorridorCollection
                    Dim oCorridor As Corridor = acTrans.GetObject(oCorridorId, OpenMode.ForRead)
                    ' Items.Add appends without clearing, so calling this twice lists every
                    ' corridor name twice.
                    combo.Items.Add(oCorridor.Name)
                Next
            End Using
        End Sub
    End Class

    Public Class Utility

        ''' <summary>
        ''' Clone keeps the array length and any Z value, and only X and Y move. The angle is in
        ''' radians, counter-clockwise from +X. Example: {1,2,5}, PI/2, 3 gives about {1,5,5}. The
        ''' array needs at least two elements, and the result comes back typed as Object.
        ''' </summary>
        Public Shared Function Polar_Point(ByRef dpo() As Double, ByVal dAngle As Double, ByVal dDist As Double) As Object
            Dim dNew() As Double = dpo.Clone()
            dNew(0) = dpo(0) + dDist * Cos(dAngle)
            dNew(1) = dpo(1) + dDist * Sin(dAngle)
            Return dNew
        End Function

        Public Shared Function Polar_Point(ByRef dpo As Autodesk.AutoCAD.Geometry.Point3d, ByVal dAngle As Double, ByVal dDist As Double) As Autodesk.AutoCAD.Geometry.Point3d
            ' Routes through the array overload, so Z passes through unchanged and the Object
            ' result is read back as a Double array.
            Dim dNew() As Double = Polar_Point(New Double() {dpo.X, dpo.Y, dpo.Z}, dAngle, dDist)
            Return New Autodesk.AutoCAD.Geometry.Point3d(dNew(0), dNew(1), dNew(2))
        End Function
        ''' <summary>
        ''' Example: from (0,0) to (0,-1), Atan2 gives -PI/2, which becomes 3PI/2. Equal points give
        ''' 0.
        ''' </summary>
        Public Shared Function AngleFromXAxis(ByRef dpo1() As Double, ByRef dpo2() As Double) As Double
            ' Atan2 gives -PI to PI; AutoCAD measures angles from 0 up to 2 PI.
            Dim dAngle As Double = Atan2(dpo2(1) - dpo1(1), dpo2(0) - dpo1(0))
            If dAngle < 0 Then dAngle += 2 * PI
            Return dAngle
        End Function
        ''' <summary>
        ''' Only X and Y are used, so Z differences do not affect the angle.
        ''' </summary>
        Public Shared Function AngleFromXAxis(ByRef dpo1 As Autodesk.AutoCAD.Geometry.Point3d, ByRef dpo2 As Autodesk.AutoCAD.Geometry.Point3d) As Double
            Return AngleFromXAxis(New Double() {dpo1.X, dpo1.Y}, New Double() {dpo2.X, dpo2.Y})
        End Function
        ''' <summary>
        ''' Same plan-view angle for 2D points, using the array overload.
        ''' </summary>
        Public Shared Function AngleFromXAxis(ByRef dpo1 As Autodesk.AutoCAD.Geometry.Point2d, ByRef dpo2 As Autodesk.AutoCAD.Geometry.Point2d) As Double
            Return AngleFromXAxis(New Double() {dpo1.X, dpo1.Y}, New Double() {dpo2.X, dpo2.Y})
        End Function
    End Class
End Namespace
