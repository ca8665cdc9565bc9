' Declares an empty public class with no members, state or behavior.
Namespace TalbeTia.RDVC3DILTools

    Public Class clPD5Dsec

    End Class
End Namespace
