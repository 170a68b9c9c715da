Imports System.Diagnostics
Imports Xunit

Public Class StartTests

    <Fact>
    Public Sub MainWindowShowsCoreVersionFirst()
        Environment.CurrentDirectory = AppDomain.CurrentDomain.BaseDirectory
        Dim form As SASGUI.MainForm = SASGUI.My.MyProject.Forms.MainForm
        Dim version As String = FileVersionInfo.GetVersionInfo(GetType(CoreSAS.CoreSAS).Assembly.Location).FileVersion
        Assert.Equal("Scanned Application Service", form.Text)
        Assert.Equal("System Version:" & version, form.flxstatus(1, 2))
    End Sub

End Class
