' Stand-in for Civil 3D's Autodesk.AutoCAD.Runtime: what the host reads to load a plug-in.
Namespace Autodesk.AutoCAD.Runtime

    Public Enum CommandFlags
        Modal = 0
        UsePickSet = 2
    End Enum

    Public Interface IExtensionApplication
        Sub Initialize()
        Sub Terminate()
    End Interface

    <AttributeUsage(AttributeTargets.Assembly, AllowMultiple:=True)>
    Public Class CommandClassAttribute
        Inherits Attribute
        Public ReadOnly Property Type As Type

        Public Sub New(type As Type)
            Me.Type = type
        End Sub
    End Class

    <AttributeUsage(AttributeTargets.Method, AllowMultiple:=True)>
    Public Class CommandMethodAttribute
        Inherits Attribute
        Public ReadOnly Property GlobalName As String

        ''' <summary>
        ''' Drops flags, unlike AutoCAD, which keeps them in a Flags property.
        ''' </summary>
        Public Sub New(globalName As String, Optional flags As CommandFlags = CommandFlags.Modal)
            Me.GlobalName = globalName
        End Sub
    End Class
End Namespace
