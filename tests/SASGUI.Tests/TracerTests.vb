Imports System.IO
Imports Xunit

''' <summary>
''' Being in the Program collection keeps xUnit from running these tests at the same time as others
''' in that collection, which matters because LogDir is shared static state.
''' </summary>
<Collection("Program")>
Public Class TracerTests

    <Fact>
    Public Sub TraceFilesAreWrittenUnderLogDirWithTheirIndent()
        Dim logs As String = Path.Combine(Sample.Folder, "tracer")
        ' Starting without the folder keeps lines from earlier runs out of the files read below.
        If Directory.Exists(logs) Then Directory.Delete(logs, True)
        CoreSAS.CoreSAS.LogDir = logs
        CoreSAS.Tracer.AppTrace()
        CoreSAS.Tracer.Indent()
        CoreSAS.Tracer.Indent()
        CoreSAS.Tracer.Trace("two deep", False, "Job", True)
        CoreSAS.Tracer.Outdent()
        CoreSAS.Tracer.Outdent()
        ' This third Outdent follows only two Indents, and the last assertion expects the "top"
        ' line at no indent.
        CoreSAS.Tracer.Outdent()
        CoreSAS.Tracer.Trace("top", False, "Job")

        Dim day As String = Path.Combine(logs, "Unknown", Sample.Day)
        Dim trace() As String = File.ReadAllLines(Path.Combine(day, "WW.Job.txt"))
        Assert.StartsWith("Trace Log ", trace(0))
        ' The two Indents show up as four extra spaces after the tilde.
        Assert.EndsWith(" : ~     two deep", trace(trace.Length - 2))
        Assert.EndsWith(" : ~ top", trace(trace.Length - 1))
        Dim information() As String = File.ReadAllLines(Path.Combine(day, "Information.txt"))
        Assert.StartsWith("Information Log for ", information(0))
        ' The Information log ends with the indented line, so the later call without a True fourth
        ' argument is expected not to write there.
        Assert.EndsWith(" ~     two deep", information(information.Length - 1))
        Assert.Equal("A system error has occurred. Please contact Contoso support.", CoreSAS.Tracer.GetSysErrorText())
    End Sub

End Class
