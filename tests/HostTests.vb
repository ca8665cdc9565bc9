Imports System.IO
Imports System.Windows.Forms
Imports Xunit

' The host reads standard input and the drawing is process-wide, so the tests run one at a time.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

Public Class HostTests

    Friend Shared ReadOnly SampleDrawing As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "sample-drawing.txt")

    ''' <summary>Runs the plug-in in the host on the sample drawing with the typed input; returns what it printed.</summary>
    Private Shared Function RunHost(input As String) As String
        Dim output As New StringWriter()
        Dim standardOut As TextWriter = Console.Out
        Console.SetIn(New StringReader(input))
        Console.SetOut(output)
        Try
            Host.Main({GetType(TalbeTia.Utility).Assembly.Location, SampleDrawing})
        Finally
            Console.SetOut(standardOut)
        End Try
        Return output.ToString()
    End Function

    <Fact>
    Public Sub RunsACommandByItsNameAndAliasAndRefusesAnUnknownName()
        Dim output As String = RunHost("prba" & vbLf & "C3DILReportPointsByAlingment" & vbLf & "NoSuchCommand" & vbLf)

        Assert.Equal("Command: Command: Command: Unknown command ""NOSUCHCOMMAND""." & Environment.NewLine & "Command: ", output)
    End Sub

    ''' <summary>Types SYVIREX_RoadElevations, clicks 2Profile on the dialog it opens, answers the
    ''' selections, and leaves by Cancel; returns the listed profile names, what the host printed and whether Cancel closed the dialog.</summary>
    Private Shared Function RunRoadElevations(selections As String, ByRef output As String, ByRef closedByCancel As Boolean) As String()
        Dim names As String() = Nothing
        Dim cancelled As Boolean
        Dim onIdle As EventHandler = Nothing
        onIdle = Sub()
                     RemoveHandler Application.Idle, onIdle
                     Dim dialog As Form = Application.OpenForms(0)
                     CType(dialog.Controls.Find("cmd2Profile", True)(0), Button).PerformClick()
                     names = CType(dialog.Controls.Find("cb_ProfileNames", True)(0), ComboBox).Items.Cast(Of String)().ToArray()
                     Dim closing As Boolean
                     AddHandler dialog.FormClosing, Sub() closing = True
                     CType(dialog.Controls.Find("cmdExit", True)(0), Button).PerformClick()
                     cancelled = closing
                     ' Where Cancel failed, close the dialog anyway, so the host reads on and the test fails.
                     If Not cancelled Then dialog.DialogResult = DialogResult.Abort
                 End Sub
        AddHandler Application.Idle, onIdle
        output = RunHost("SYVIREX_RoadElevations" & vbLf & selections)
        closedByCancel = cancelled
        Return names
    End Function

    <Fact>
    Public Sub TwoProfileListsTheProfilesOfEachPickedViewAndCancelCloses()
        Dim output As String = Nothing
        Dim closedByCancel As Boolean
        Dim names As String() = RunRoadElevations("1A 1B" & vbLf, output, closedByCancel)

        Assert.Equal({"EG-Main", "FG-Main", "FG-Ramp"}, names)
        Assert.True(closedByCancel)
        Assert.EndsWith("Select objects: Command: ", output)
    End Sub

    <Fact>
    Public Sub TwoProfileSkipsAPickedLineAndListsTheViewsAfterIt()
        Dim output As String = Nothing
        Dim names As String() = RunRoadElevations("1A 3A 1B" & vbLf, output, Nothing)

        Assert.Equal({"EG-Main", "FG-Main", "FG-Ramp"}, names)
        Assert.DoesNotContain("cmd2Profile_Click:", output)
    End Sub
End Class
