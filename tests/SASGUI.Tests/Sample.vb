Imports System.Data
Imports System.Data.SqlClient
Imports System.IO
Imports System.Net.Sockets
Imports System.Threading

''' <summary>
''' The start command's sample, laid out afresh under /tmp/sas-tests (the folder that the tests'
''' App.config names), with the SQL Server and VMR stand-ins started on the program's ports.
''' </summary>
Public NotInheritable Class Sample
    Implements IDisposable

    ''' <summary>
    ''' Folder, ports and Day are fixed for the whole run, so only one run of these tests fits on a
    ''' machine at a time; Day is read once, when the class is first used.
    ''' </summary>
    Public Const Folder As String = "/tmp/sas-tests"
    Public Const SqlPort As Integer = 14330
    Public Const VmrPort As Integer = 18080
    Public Shared ReadOnly Day As String = Now.ToString("yyyyMMdd")

    ''' <summary>
    ''' Every process that Start launched, stopped again by Dispose.
    ''' </summary>
    Private ReadOnly m_standIns As New List(Of Process)

    Public Sub New()
        Dim source As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "sample")
        ' Wiping the folder for each instance gives every test the sample's files unchanged.
        If Directory.Exists(Folder) Then Directory.Delete(Folder, True)
        For Each name As String In {"output", "lads", "logs"}
            Directory.CreateDirectory(Path.Combine(Folder, name))
        Next
        For Each file As String In Directory.GetFiles(source, "*", SearchOption.AllDirectories)
            Dim target As String = Path.Combine(Folder, file.Substring(source.Length + 1))
            Directory.CreateDirectory(Path.GetDirectoryName(target))
            IO.File.WriteAllText(target, IO.File.ReadAllText(file).Replace("/tmp/sas-sample", Folder))
        Next
        ' Loads My.Settings of both parts before the appSettings are put back (see SetAppSetting).
        Dim unused As Object = {New CoreSAS.VMR_Service.Service1, SASGUI.My.MySettings.Default.SASConfigConnectionString}
        ' Each test starts in "now" mode unless it sets another.
        SetAppSetting("Mode", "now")
        Start("SqlServer.exe", SqlPort & " " & Data("") & " SASConfig=" & Data("SASConfiguration.sql") & " SASConfig=" & Data("SASConfig.sql") & " Applications=" & Data("Applications.sql"), SqlPort)
        ' VMR.exe uses only the port of this URL.
        Start("VMR.exe", "http://127.0.0.1:" & VmrPort & "/vmr-v2/Service1.asmx " & Data("applications.xml"), VmrPort)
    End Sub

    Private Shared Function Data(ByVal name As String) As String
        Return Path.Combine(Folder, "data", name)
    End Function

    ''' <summary>
    ''' Runs the program under mono and probes its port up to 100 times, 100 ms apart, so a program
    ''' that is not listening within about ten seconds gives a TimeoutException.
    ''' </summary>
    Private Sub Start(ByVal program As String, ByVal arguments As String, ByVal port As Integer)
        Dim info As New ProcessStartInfo("mono", Path.Combine(AppDomain.CurrentDomain.BaseDirectory, program) & " " & arguments)
        info.UseShellExecute = False
        info.RedirectStandardOutput = True
        m_standIns.Add(Process.Start(info))
        For attempt As Integer = 1 To 100
            Try
                Using probe As New TcpClient("127.0.0.1", port)
                    Return
                End Using
            Catch ex As SocketException
                Thread.Sleep(100)
            End Try
        Next
        Throw New TimeoutException(program & " did not start")
    End Sub

    ''' <summary>Runs SQL against a database of the SQL Server stand-in; values go in as @p0, @p1, ...</summary>
    Public Function Query(ByVal database As String, ByVal sql As String, ByVal ParamArray values() As Object) As DataTable
        Using connection As New SqlConnection("Data Source=127.0.0.1," & SqlPort & ";Initial Catalog=" & database & ";User ID=sas;Password=sas")
            Dim command As New SqlCommand(sql, connection)
            For i As Integer = 0 To values.Length - 1
                command.Parameters.AddWithValue("@p" & i, values(i))
            Next
            Dim table As New DataTable
            connection.Open()
            table.Load(command.ExecuteReader())
            Return table
        End Using
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        ' Pooled connections are dropped before the servers are killed, so the next test's pool
        ' holds none to a dead process.
        SqlConnection.ClearAllPools()
        For Each standIn As Process In m_standIns.Where(Function(p) Not p.HasExited)
            standIn.Kill()
            ' Waiting for the exit frees the port before the next test starts the program again.
            standIn.WaitForExit()
        Next
    End Sub

End Class
