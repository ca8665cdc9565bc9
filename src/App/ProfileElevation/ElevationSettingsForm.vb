Imports Autodesk.AutoCAD.ApplicationServices
Imports Autodesk.AutoCAD.DatabaseServices

Imports acadApp = Autodesk.AutoCAD.ApplicationServices.Application

Namespace App.ProfileElevation
Partial Friend Class ElevationSettingsForm
    ''' <summary>
    ''' Each picked profile view adds its profile names; other picked objects are skipped.
    ''' The list is never cleared, so repeated clicks add duplicates.
    ''' </summary>
    Private Sub cmd2Profile_Click(sender As Object, e As EventArgs) Handles cmd2Profile.Click

        ' The editor is fetched before the Try so that the Catch block can write error messages to
        ' the command line.
        Dim acDocEd As Autodesk.AutoCAD.EditorInput.Editor = acadApp.DocumentManager.MdiActiveDocument.Editor
        Try

            Dim acSSPrompt As Autodesk.AutoCAD.EditorInput.PromptSelectionResult
            Dim acCurDb As Autodesk.AutoCAD.DatabaseServices.Database = acadApp.DocumentManager.MdiActiveDocument.Database

            ' GetSelection prompts at the command line. A cancelled or empty pick returns a status
            ' other than OK, so the handler ends without touching the list.
            acSSPrompt = acDocEd.GetSelection()
            If acSSPrompt.Status = Autodesk.AutoCAD.EditorInput.PromptStatus.OK Then

                Dim acSSobj As Autodesk.AutoCAD.EditorInput.SelectionSet = acSSPrompt.Value

                If acSSobj.Count > 0 Then

                    ' The click runs from a form event, so the document is locked before any
                    ' object is opened. The Using blocks release the transaction first and then
                    ' the lock.
                    Using lock As DocumentLock = acDocEd.Document.LockDocument()
                        ' The transaction is never committed, so disposing it aborts it. Nothing
                        ' selected here is changed.
                        Using acTrans = acCurDb.TransactionManager.StartTransaction
                            For i As Integer = 0 To acSSobj.Count - 1
                                ' Each selected id is opened read-only under this transaction.
                                ' TryCast gives Nothing for any entity that is not a Civil profile
                                ' view.
                                Dim oProfileView As Autodesk.Civil.DatabaseServices.ProfileView = TryCast(acTrans.GetObject(acSSobj.Item(i).ObjectId, Autodesk.AutoCAD.DatabaseServices.OpenMode.ForRead), Autodesk.Civil.DatabaseServices.ProfileView)
                                If oProfileView Is Nothing Then Continue For

                                Dim acBlkTbl As Autodesk.AutoCAD.DatabaseServices.BlockTable
                                acBlkTbl = acCurDb.BlockTableId.GetObject(Autodesk.AutoCAD.DatabaseServices.OpenMode.ForRead)

                                Dim acBlkTblRecord As Autodesk.AutoCAD.DatabaseServices.BlockTableRecord
                                acBlkTblRecord = acTrans.GetObject(acCurDb.CurrentSpaceId, Autodesk.AutoCAD.DatabaseServices.OpenMode.ForWrite)


                                'Check to ensure we have a selection
                                If acSSPrompt.Status = Autodesk.AutoCAD.EditorInput.PromptStatus.OK Then
                                    ' GetObject returns a DBObject, which has no Name member. Name
                                    ' is therefore resolved by late binding at run time, which
                                    ' needs Option Strict Off.
                                    Dim oProfileIds As Autodesk.AutoCAD.DatabaseServices.ObjectIdCollection = oProfileView.GetProfileIds
                                    For iterProfile As Integer = 0 To oProfileIds.Count - 1
                                        ' In VB, comparing a String with Nothing also matches "",
                                        ' so empty names are skipped.
                                        If oProfileIds.Item(iterProfile).GetObject(OpenMode.ForRead).Name <> Nothing Then
                                            ' Each profile id is opened a second time just to read
                                            ' the name. Names are appended in selection order and
                                            ' then in the view's profile order.
                                            cb_ProfileNames.Items.Add(oProfileIds.Item(iterProfile).GetObject(OpenMode.ForRead).Name)
                                        End If

                                    Next
                                End If
                            Next

                        End Using

                    End Using
                End If
            End If
        Catch ex As System.Exception
            ' Names added before the failure stay in the list.
            acDocEd.WriteMessage("cmd2Profile_Click:" & ex.Message)
            Exit Sub
        End Try

    End Sub

    ''' <summary>
    ''' Only this handler closes the form. It adds no handling for the names already collected in
    ''' cb_ProfileNames.
    ''' </summary>
    Private Sub cmdExit_Click(sender As Object, e As EventArgs) Handles cmdExit.Click
        Me.Close()
    End Sub
End Class
End Namespace
