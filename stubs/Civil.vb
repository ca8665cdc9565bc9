' Stand-in for Civil 3D's Autodesk.Civil namespaces: profile views, profiles and corridors read
' from the drawing, and the Civil document that lists the corridors.
Imports Autodesk.AutoCAD.DatabaseServices

Namespace Autodesk.Civil.DatabaseServices

    Public Class ProfileView
        Inherits DBObject

        ''' <summary>The profiles whose line in the drawing names this view.</summary>
        Public Function GetProfileIds() As ObjectIdCollection
            Dim ids As New ObjectIdCollection()
            For Each profile As Profile In Database.Objects.OfType(Of Profile)()
                If profile.Fields.Length > 3 AndAlso Database.FindByHandle(profile.Fields(3)) Is Me Then ids.Add(profile.ObjectId)
            Next
            Return ids
        End Function
    End Class

    Public Class Profile
        Inherits DBObject

        ''' <summary>
        ''' Read-only here, unlike Civil 3D, where a profile's Name can also be set.
        ''' </summary>
        Public ReadOnly Property Name As String
            Get
                Return Fields(2)
            End Get
        End Property
    End Class

    Public Class Corridor
        Inherits DBObject

        Public ReadOnly Property Name As String
            Get
                Return Fields(2)
            End Get
        End Property
    End Class
End Namespace

Namespace Autodesk.Civil.ApplicationServices

    Public Class CivilApplication
        Public Shared ReadOnly Property ActiveDocument As CivilDocument
            Get
                Return New CivilDocument(Autodesk.AutoCAD.ApplicationServices.Application.DocumentManager.MdiActiveDocument.Database)
            End Get
        End Property
    End Class

    Public Class CivilDocument
        Private ReadOnly database As Database

        Friend Sub New(database As Database)
            Me.database = database
        End Sub

        ''' <summary>
        ''' Gives a plain ObjectIdCollection, unlike Civil 3D, where this property has its own
        ''' corridor collection type.
        ''' </summary>
        Public ReadOnly Property CorridorCollection As ObjectIdCollection
            Get
                Dim ids As New ObjectIdCollection()
                For Each corridor As DBObject In database.Objects.OfType(Of DatabaseServices.Corridor)()
                    ids.Add(corridor.ObjectId)
                Next
                Return ids
            End Get
        End Property
    End Class
End Namespace
