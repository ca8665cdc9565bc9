' Stand-in for Civil 3D's Autodesk.AutoCAD.ApplicationServices and EditorInput: the active
' document, its lock, and an editor that prompts on standard input and writes to standard output.
Imports System.Windows.Forms
Imports Autodesk.AutoCAD.DatabaseServices

Namespace Autodesk.AutoCAD.ApplicationServices

    Public NotInheritable Class Application
        Public Shared ReadOnly Property DocumentManager As New DocumentCollection()

        Public Shared Function ShowModalDialog(formToShow As Form) As DialogResult
            Return formToShow.ShowDialog()
        End Function
    End Class

    Public Class DocumentCollection
        Public Property MdiActiveDocument As Document

        ''' <summary>Opens a drawing file and makes it the active document.</summary>
        Public Function Open(fileName As String) As Document
            MdiActiveDocument = New Document(New Database(fileName))
            Return MdiActiveDocument
        End Function
    End Class

    Public Class Document
        Public ReadOnly Property Database As Database
        Public ReadOnly Property Editor As EditorInput.Editor

        Friend Sub New(database As Database)
            Me.Database = database
            Editor = New EditorInput.Editor(Me)
        End Sub

        ''' <summary>
        ''' Returns a lock whose Dispose does nothing, so no lock is taken, unlike AutoCAD, where
        ''' the document stays locked until the lock is disposed.
        ''' </summary>
        Public Function LockDocument() As DocumentLock
            Return New DocumentLock()
        End Function
    End Class

    Public Class DocumentLock
        Implements IDisposable

        Public Sub Dispose() Implements IDisposable.Dispose
        End Sub
    End Class
End Namespace

Namespace Autodesk.AutoCAD.EditorInput

    Public Enum PromptStatus
        [Error] = -5001
        OK = 5100
    End Enum

    Public Class SelectedObject
        Public ReadOnly Property ObjectId As ObjectId

        Friend Sub New(id As ObjectId)
            ObjectId = id
        End Sub
    End Class

    Public Class SelectionSet
        Private ReadOnly picked As List(Of SelectedObject)

        Friend Sub New(picked As List(Of SelectedObject))
            Me.picked = picked
        End Sub

        Public ReadOnly Property Count As Integer
            Get
                Return picked.Count
            End Get
        End Property

        Public ReadOnly Property Item(index As Integer) As SelectedObject
            Get
                Return picked(index)
            End Get
        End Property
    End Class

    Public Class PromptSelectionResult
        Public ReadOnly Property Status As PromptStatus
        Public ReadOnly Property Value As SelectionSet

        Friend Sub New(status As PromptStatus, value As SelectionSet)
            Me.Status = status
            Me.Value = value
        End Sub
    End Class

    Public Class Editor
        Public ReadOnly Property Document As ApplicationServices.Document

        Friend Sub New(document As ApplicationServices.Document)
            Me.Document = document
        End Sub

        ''' <summary>Reads the handles of the picked objects, on one line; handles the drawing lacks are passed over.</summary>
        Public Function GetSelection() As PromptSelectionResult
            Console.Write("Select objects: ")
            Dim picked As New List(Of SelectedObject)
            For Each handle As String In (If(Console.ReadLine(), "")).Split(New Char() {" "c, ","c, ControlChars.Tab}, StringSplitOptions.RemoveEmptyEntries)
                Dim obj As DBObject = Document.Database.FindByHandle(handle)
                If obj IsNot Nothing Then picked.Add(New SelectedObject(obj.ObjectId))
            Next
            If picked.Count = 0 Then Return New PromptSelectionResult(PromptStatus.Error, Nothing)
            Return New PromptSelectionResult(PromptStatus.OK, New SelectionSet(picked))
        End Function

        ''' <summary>
        ''' Ends each message with a line break, unlike AutoCAD's WriteMessage, which writes the
        ''' text exactly as given.
        ''' </summary>
        Public Sub WriteMessage(message As String)
            Console.WriteLine(message)
        End Sub
    End Class
End Namespace
