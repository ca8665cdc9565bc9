' Groups conversion helpers for strings, TextBoxes and file selection; each function returns a
' fixed value that does not depend on its arguments.
Imports System.Runtime.InteropServices
Imports System.IO
Imports Microsoft.Win32
Imports System.Windows.Forms

Namespace InputReading
Module InputReader

    Public Function ReadAngle(ByRef x As Double) As Double
        Return 0
    End Function

    Public Function ReadLength(ByRef x As Double) As Double
        Return 0
    End Function

    ''' <summary>
    ''' Inside a VB function, its own name without parentheses is the implicit return variable, not
    ''' a recursive call; it is never assigned, so the result is 0 whatever TXT and StringDefault
    ''' hold.
    ''' </summary>
    Public Function TryParseDouble(ByRef TXT As String, ByRef StringDefault As Double) As Double
        Return TryParseDouble
    End Function

    Public Function ReadDoubleFromBox(ByRef TXT As TextBox, ByRef StringDefault As Double) As Double
        Return ReadDoubleFromBox
    End Function

    Public Function TryParseInt(ByRef TXT As String, ByRef StringDefault As Integer) As Integer
        Return 0
    End Function

    Public Function TryParseShort(ByRef TXT As String, ByRef StringDefault As Integer) As Short
        Return 0
    End Function
    Public Function ReadStringValue(ByRef TXT As String, ByRef TXTDEFAULT As String) As String
        Return Nothing
    End Function

    Public Function ReadTextFromBox(ByRef TXT As TextBox, ByRef TXTDEFAULT As String) As String
        Return Nothing
    End Function
    ''' <summary>
    ''' Returns True for every TOTAL, zero included.
    ''' </summary>
    Public Function IsNonZeroFlag(ByRef TOTAL As Short) As Boolean
        Return True
    End Function

    Public Function ReadFilePath() As String
        Return Nothing
    End Function

    ''' <summary>
    ''' The default mask follows the file-dialog filter form of description, pipe, pattern; the
    ''' function returns Nothing.
    ''' </summary>
    Public Function BrowseForFile(Optional ByVal FilterMask As String = "Select any file (*.*)|*.*") As String
        Return Nothing
    End Function

End Module
End Namespace
