' Stand-in for the Civil 3D program: opens a drawing, loads a plug-in as Civil 3D does, then runs
' the commands typed at the Command: prompt on standard input until its end.
Imports System.Reflection
Imports Autodesk.AutoCAD.ApplicationServices
Imports Autodesk.AutoCAD.Runtime

Public Module Host

    ''' <summary>args: the plug-in's dll and a drawing file.</summary>
    Public Sub Main(args As String())
        Dim plugin As Assembly = Assembly.LoadFrom(args(0))
        Application.DocumentManager.Open(args(1))

        Dim extensions As New List(Of IExtensionApplication)
        Dim commands As New Dictionary(Of String, MethodInfo)(StringComparer.OrdinalIgnoreCase)
        For Each commandClass As CommandClassAttribute In plugin.GetCustomAttributes(GetType(CommandClassAttribute), False)
            If GetType(IExtensionApplication).IsAssignableFrom(commandClass.Type) Then extensions.Add(CType(Activator.CreateInstance(commandClass.Type), IExtensionApplication))
            For Each method As MethodInfo In commandClass.Type.GetMethods()
                For Each command As CommandMethodAttribute In method.GetCustomAttributes(GetType(CommandMethodAttribute), False)
                    commands(command.GlobalName) = method
                Next
            Next
        Next
        extensions.ForEach(Sub(extension) extension.Initialize())

        ' One instance of a command class per document, made when its first command runs there.
        Dim instances As New Dictionary(Of Tuple(Of Document, Type), Object)
        Do
            Console.Write("Command: ")
            Dim name As String = Console.ReadLine()
            If name Is Nothing Then Exit Do
            name = name.Trim()
            If name = "" Then Continue Do
            Dim method As MethodInfo = Nothing
            If Not commands.TryGetValue(name, method) Then
                Console.WriteLine("Unknown command ""{0}"".", name.ToUpperInvariant())
                Continue Do
            End If
            Dim key = Tuple.Create(Application.DocumentManager.MdiActiveDocument, method.DeclaringType)
            If Not method.IsStatic AndAlso Not instances.ContainsKey(key) Then instances(key) = Activator.CreateInstance(method.DeclaringType)
            Try
                method.Invoke(If(method.IsStatic, Nothing, instances(key)), Nothing)
            Catch ex As TargetInvocationException
                Console.WriteLine("Exception in {0}: {1}", name.ToUpperInvariant(), ex.InnerException.Message)
            End Try
        Loop
        extensions.ForEach(Sub(extension) extension.Terminate())
    End Sub
End Module
