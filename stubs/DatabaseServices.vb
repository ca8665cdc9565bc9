' Stand-in for Civil 3D's Autodesk.AutoCAD.DatabaseServices. A drawing is a plain text file, one
' object a line: its handle, its type, its name, and for a profile the handle of its profile view.
Imports System.IO

Namespace Autodesk.AutoCAD.DatabaseServices

    Public Enum OpenMode
        ForRead = 0
        ForWrite = 1
    End Enum

    Public Structure ObjectId
        Friend ReadOnly Target As DBObject

        Friend Sub New(target As DBObject)
            Me.Target = target
        End Sub

        ''' <summary>Returns Object, so a caller reads members such as Name of the opened object.</summary>
        Public Function GetObject(mode As OpenMode) As Object
            Return Target
        End Function
    End Structure

    Public Class ObjectIdCollection
        Inherits System.Collections.ObjectModel.Collection(Of ObjectId)
    End Class

    Public Class DBObject
        Friend Database As Database
        ''' <summary>The object's line of the drawing: handle, type, name, and what follows.</summary>
        Friend Fields As String()

        Friend ReadOnly Property ObjectId As ObjectId
            Get
                Return New ObjectId(Me)
            End Get
        End Property
    End Class

    Public Class BlockTable
        Inherits DBObject
    End Class

    Public Class BlockTableRecord
        Inherits DBObject
    End Class

    Public Class Curve
        Inherits DBObject
    End Class

    Public Class Line
        Inherits Curve
    End Class

    Public Class Polyline
        Inherits Curve
    End Class

    Public Class Polyline2d
        Inherits Curve
    End Class

    Public Class Polyline3d
        Inherits Curve
    End Class

    Public Class Arc
        Inherits Curve
    End Class

    Public Class Circle
        Inherits Curve
    End Class

    Public Class Database
        Friend ReadOnly Objects As New List(Of DBObject)
        Public ReadOnly Property BlockTableId As ObjectId = New BlockTable().ObjectId
        Public ReadOnly Property CurrentSpaceId As ObjectId = New BlockTableRecord().ObjectId
        Public ReadOnly Property TransactionManager As New TransactionManager()

        ''' <summary>Reads a drawing file; each object's type names a class of this stand-in.</summary>
        Friend Sub New(fileName As String)
            For Each line As String In File.ReadAllLines(fileName)
                Dim fields As String() = line.Split(New Char() {" "c, ControlChars.Tab}, StringSplitOptions.RemoveEmptyEntries)
                If fields.Length < 3 Then Continue For
                Dim type As Type = GetType(DBObject).Assembly.GetTypes().Single(Function(t) t.Name = fields(1) AndAlso GetType(DBObject).IsAssignableFrom(t))
                Dim obj As DBObject = CType(Activator.CreateInstance(type), DBObject)
                obj.Database = Me
                obj.Fields = fields
                Objects.Add(obj)
            Next
        End Sub

        Friend Function FindByHandle(handle As String) As DBObject
            Return Objects.FirstOrDefault(Function(o) String.Equals(o.Fields(0), handle, StringComparison.OrdinalIgnoreCase))
        End Function
    End Class

    Public Class TransactionManager
        Public Function StartTransaction() As Transaction
            Return New Transaction()
        End Function
    End Class

    Public Class Transaction
        Implements IDisposable

        Public Function GetObject(id As ObjectId, mode As OpenMode) As DBObject
            Return id.Target
        End Function

        Public Sub Dispose() Implements IDisposable.Dispose
        End Sub
    End Class
End Namespace
