Imports System.Diagnostics
Imports Xunit

<Collection("Program")>
Public Class StartTests

    <Fact>
    Public Sub MainWindowShowsCoreVersionFirst()
        Dim main As MainForm = ShowMainForm()
        Try
            ' Reads the file version of the assembly holding CoreSAS, so the expected text follows
            ' whichever build is loaded.
            Dim version As String = FileVersionInfo.GetVersionInfo(GetType(CoreSAS.CoreSAS).Assembly.Location).FileVersion
            Assert.Equal("Scanned Application Service", main.Text)
            ' Passes only when the version line is the grid's sole message.
            Assert.Equal({"System Version:" & version}, Messages(main))
        Finally
            CloseMainForm()
        End Try
    End Sub

End Class
