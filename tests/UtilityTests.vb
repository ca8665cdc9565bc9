Imports System.Windows.Forms
Imports Autodesk.AutoCAD.Geometry
Imports TalbeTia
Imports Xunit

Public Class UtilityTests

    <Fact>
    Public Sub PolarPointGoesBelowTheXAxisAndKeepsZ()
        Dim dpo As Double() = {1, 2, 5}
        ' From (1, 2) at 7π/4, a distance of √2 moves by (1, −1) and gives (2, 1).
        Dim dNew As Double() = Utility.Polar_Point(dpo, 7 * Math.PI / 4, Math.Sqrt(2))
        Dim pNew As Point3d = Utility.Polar_Point(New Point3d(1, 2, 5), 7 * Math.PI / 4, Math.Sqrt(2))

        ' Rounds to nine places because the sine and cosine of 7π/4 are inexact in floating point.
        Assert.Equal({2.0, 1.0, 5.0}, dNew.Select(Function(d) Math.Round(d, 9)))
        ' Checks that the array overload leaves its input array unchanged.
        Assert.Equal({1.0, 2.0, 5.0}, dpo)
        Assert.Equal({2.0, 1.0, 5.0}, {Math.Round(pNew.X, 9), Math.Round(pNew.Y, 9), pNew.Z})
    End Sub

    <Fact>
    Public Sub AngleFromXAxisOfAPointBelowIsBetweenPiAndTwoPi()
        Dim expected As Double = 7 * Math.PI / 4

        ' The step (1, −1) has angle −π/4, expected as 7π/4; in 526 the differing Z values must
        ' not matter.
        Assert.Equal(expected, Utility.AngleFromXAxis(New Double() {1, 1}, New Double() {2, 0}), 9)
        Assert.Equal(expected, Utility.AngleFromXAxis(New Point3d(1, 1, 0), New Point3d(2, 0, 9)), 9)
        Assert.Equal(expected, Utility.AngleFromXAxis(New Point2d(1, 1), New Point2d(2, 0)), 9)
    End Sub

    <Fact>
    Public Sub SortByLSOffsSortsByLSOffs()
        Dim items As SortByLSOffs() = {"0+200", "0+050", "0+100"}.Select(Function(s, i) New SortByLSOffs With {.LSOffs = s, .ID = i}).ToArray()
        ' Array.Sort relies on the comparison SortByLSOffs implements.
        Array.Sort(items)

        Assert.Equal({"0+050", "0+100", "0+200"}, items.Select(Function(s) s.LSOffs))
    End Sub

    <Fact>
    Public Sub FillCorridorComboListListsTheCorridorsOfTheActiveDrawing()
        ' Opens the sample drawing so that it is the active document whose corridors are listed.
        Autodesk.AutoCAD.ApplicationServices.Application.DocumentManager.Open(HostTests.SampleDrawing)
        Dim combo As New CheckedListBox()
        test.fFillCorridorComboList(combo)

        Assert.Equal({"Main-Road", "Ramp-North"}, combo.Items.Cast(Of String)())
    End Sub
End Class
