' Holds record types for text options, entity geometry, index pairs and viewport state, plus a
' module-wide ELEVATION_RECALC flag. All four types are structures, so assigning one copies every
' field, and changes made to a copy never reach the original.
Imports Microsoft.Win32
Imports System.Windows.Forms
Imports Autodesk.AutoCAD.ApplicationServices

Namespace Records
Module DrawingSettings
    ''' <summary>
    ''' Shared by all callers of the module and starts False.
    ''' </summary>
    Public ELEVATION_RECALC As Boolean

    ''' <summary>
    ''' String fields start as Nothing; concatenating Prefix or Suffix with &amp; treats Nothing as
    ''' an empty string.
    ''' </summary>
    Public Structure TextOptions
        Public FontName As String
        Public IsBold As Boolean
        Public IsItalic As Boolean
        Public Prefix As String
        Public Suffix As String
        Public IsVisible As Boolean
        Public IsLocked As Boolean
        Public OffsetX As Double
        Public OffsetY As Double
    End Structure
    ''' <summary>
    ''' Private, so only code inside DrawingSettings can use it; ViewportState below is private in
    ''' the same way.
    ''' </summary>
    Private Structure IndexPair
        Public Row As Integer
        Public Column As Integer
    End Structure
    ''' <summary>
    ''' A new value has every number at 0, including Radius and the three scales, until each one is
    ''' set.
    ''' </summary>
    Public Structure EntityGeometry
        Public StartX As Double
        Public StartY As Double
        Public StartZ As Double
        Public ColorIndex As Integer
        Public EndX As Double
        Public EndY As Double
        Public EndZ As Double
        Public LayerIndex As Integer
        Public Radius As Double
        Public StartAngle As Double
        Public EndAngle As Double
        Public Flags As Integer
        Public ScaleX As Double
        Public ScaleY As Double
        Public ScaleZ As Double
        Public Thickness As Double
        Public Elevation As Double
        Public Length As Double
        ''' <summary>
        ''' Weight is Short, so narrowing an Integer outside -32768 to 32767 into it throws
        ''' OverflowException when overflow checks are on.
        ''' </summary>
        Public Weight As Short
    End Structure
    Private Structure ViewportState
        Public Index As Integer
        Public ViewFlags As Integer
        Public CenterX As Double
        Public CenterY As Double
        Public ViewHeight As Double
        Public ViewWidth As Double
        Public Zoom As Double
    End Structure

End Module
End Namespace
