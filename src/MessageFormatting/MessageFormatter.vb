' Declares FormatMessage, which takes an ELEMENT code, a format string and any number of
' arguments, and returns Nothing.
Imports Microsoft.Win32
Imports System.Windows.Forms
Imports Autodesk.AutoCAD.ApplicationServices

Namespace MessageFormatting
Module MessageFormatter

    Public Function FormatMessage(ByVal ELEMENT As Integer, ByVal format As String, ByVal ParamArray args As Object()) As String
        Return Nothing
    End Function

End Module
End Namespace
