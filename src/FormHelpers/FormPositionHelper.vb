' Declares a module routine that takes a Windows Forms form to position.
Imports System.Windows.Forms

Namespace FormHelpers

    Friend Module FormPositionHelper

        Public Sub PositionForm(ByVal e As System.Windows.Forms.Form)

        End Sub

    End Module
End Namespace
