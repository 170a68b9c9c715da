Imports System.Data
Imports System.IO
Imports System.Reflection
Imports System.Threading
Imports ICSharpCode.SharpZipLib.Zip
Imports Xunit

''' <summary>
''' Shares the "Program" collection with ConfigureTests, so these tests never run alongside those on
''' the shared folder and ports.
''' </summary>
<Collection("Program")>
Public Class ProcessTests
    Implements IDisposable

    Private ReadOnly m_sample As New Sample
    ''' <summary>
    ''' Set only by tests that run CoreSAS directly; the form test leaves it Nothing.
    ''' </summary>
    Private m_core As CoreSAS.CoreSAS

    Public Sub Dispose() Implements IDisposable.Dispose
        ' tmrMain is found by reflection; if no such field exists, GetField gives Nothing and the
        ' Dispose line below throws NullReferenceException.
        If m_core IsNot Nothing Then
            ' The program never stops its timer; the test does, so that it runs no further.
            CType(GetType(CoreSAS.CoreSAS).GetField("tmrMain", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(m_core), Timers.Timer).Dispose()
        End If
        m_sample.Dispose()
    End Sub

    ''' <summary>
    ''' The table name is pasted into the SQL, and Rows(0) throws when no row has that ID.
    ''' </summary>
    Private Function Record(ByVal table As String, ByVal id As Integer) As DataRow
        Return m_sample.Query("Applications", "SELECT * FROM " & table & " WHERE ID = @p0", id).Rows(0)
    End Function

    ''' <summary>
    ''' Reads VMR.exe's data file instead of calling the service, which works because that program
    ''' saves the file after every change; an unknown barcode makes the (0) index throw.
    ''' </summary>
    Private Shared Function VmrStatus(ByVal barcode As String) As Integer
        Dim store As New DataSet
        store.ReadXml(Path.Combine(Sample.Folder, "data", "applications.xml"))
        Return CInt(store.Tables("Application").Select("VMRBarcode = '" & barcode & "'")(0)("Status"))
    End Function

    Private Shared Function Package(ByVal submission As String) As DataSet
        Dim dza As New DataSet
        dza.ReadXml(Path.Combine(Sample.Folder, "output", submission, "dza.xml"))
        Return dza
    End Function

    ''' <summary>
    ''' TraceFile("") gives the day folder itself, which Traces searches and the timer test waits
    ''' for.
    ''' </summary>
    Private Shared Function TraceFile(ByVal name As String) As String
        Return Path.Combine(Sample.Folder, "logs", "Unknown", Sample.Day, name)
    End Function

    ''' <summary>
    ''' Directory.GetFiles throws while the day folder is missing, which is why the timer test
    ''' checks Directory.Exists first.
    ''' </summary>
    Private Shared Function Traces() As String
        Return String.Join(vbLf, Directory.GetFiles(TraceFile(""), "WW.*.txt").Select(Function(f) File.ReadAllText(f)))
    End Function

    ''' <summary>The "Restarted timer @" lines, which end each tick, so that no tick still writes once the test ends.</summary>
    Private Shared Function Restarts() As Integer
        Return Traces().Split(vbLf).Count(Function(line) line.Contains("Restarted timer @"))
    End Function

    ''' <summary>
    ''' Under Mode "now", set by Sample, the tests read results as soon as this returns; in timer
    ''' mode the record is still untouched at that point.
    ''' </summary>
    Private Sub ProcessNow()
        m_core = New CoreSAS.CoreSAS
        m_core.Startmonitor2()
    End Sub

    ''' <summary>
    ''' Checks every half second for up to two minutes, about 240 checks; a condition that is
    ''' already true returns at once, and its exceptions reach the test unchanged.
    ''' </summary>
    Private Sub WaitFor(ByVal condition As Func(Of Boolean))
        Dim deadline As DateTime = Now.AddMinutes(2)
        Do Until condition()
            Assert.True(Now < deadline, "timed out")
            Thread.Sleep(500)
        Loop
    End Sub

    <Fact>
    Public Sub ProcessAppsPackagesEachFormRecord()
        Dim main As MainForm = ShowMainForm()
        Dim shown As List(Of String)
        ' The messages are copied before Finally closes the form, which it does even if the click
        ' throws.
        Try
            main.RibbonButton1.PerformClick()
            shown = Messages(main)
        Finally
            CloseMainForm()
        End Try

        Dim folder As String = Path.Combine(Sample.Folder, "output", "PA-2026-0001")
        ' Processing leaves no file of the packages open.
        Dim openFiles As New ProcessStartInfo("ls", "-l /proc/" & Process.GetCurrentProcess().Id & "/fd") With {.UseShellExecute = False, .RedirectStandardOutput = True}
        Dim descriptors As String = Process.Start(openFiles).StandardOutput.ReadToEnd()
        Assert.DoesNotContain(Path.Combine(Sample.Folder, "output"), descriptors)
        ' Nor more than one open connection to each database: port 14330 is 37FA, state 01 is open.
        Dim connections = File.ReadAllLines("/proc/net/tcp").Select(Function(l) l.Split({" "c}, StringSplitOptions.RemoveEmptyEntries)).Where(Function(f) f(2).EndsWith(":37FA") AndAlso f(3) = "01" AndAlso descriptors.Contains("socket:[" & f(9) & "]"))
        Assert.InRange(connections.Count(), 1, 2)
        Dim dza As DataSet = Package("PA-2026-0001")
        Dim details As DataRow = dza.Tables("ApplicationDetails").Rows(0)
        Assert.Equal("PA-2026-0001", details("SubmissionID"))
        Assert.Equal("J Smith", details("ApplicantName"))
        Assert.Equal("3", details("ID_objectType"))
        Dim documents = dza.Tables("PhysicalDocuments").Rows.Cast(Of DataRow)()
        Assert.Equal({"AF{PA-2026-0001-form}.txt", "PA-2026-0001-plan.txt"}, documents.Select(Function(d) CStr(d("FileName"))))
        Assert.Equal({"AF1", "2"}, documents.Select(Function(d) CStr(d("DocNo"))))
        Assert.Equal("scanner1", documents.First()("ScannedBy"))
        Assert.True(File.Exists(Path.Combine(folder, "AF{PA-2026-0001-form}.txt")))

        ' The same name is expected in the output dza folder, in lads and in the record's
        ' DZAFilename.
        Dim name As String = "{101-1-1}_newapp.dza"
        Using zip As New ZipFile(Path.Combine(folder, "dza", name))
            zip.Password = "ZIP_PASSWORD_PLACEHOLDER"
            ' Sorting first means only the set of entry names counts, not the order in which they
            ' were archived.
            Assert.Equal({"AF{PA-2026-0001-form}.txt", "dza.xml", "PA-2026-0001-plan.txt"}, zip.Cast(Of ZipEntry)().Select(Function(e) e.Name).OrderBy(Function(n) n))
            Using reader As New StreamReader(zip.GetInputStream(zip.GetEntry("PA-2026-0001-plan.txt")))
                Assert.Equal(File.ReadAllText(Path.Combine(folder, "PA-2026-0001-plan.txt")), reader.ReadToEnd())
            End Using
        End Using
        Assert.True(File.Exists(Path.Combine(Sample.Folder, "lads", name)))

        ' A processed record ends at status 2 with its package name, Processed 1 and a submitted
        ' date, and VMR has status 2 too.
        Dim form As DataRow = Record("submissions", 1)
        Assert.Equal(2, form("StatusID"))
        Assert.Equal(name, form("DZAFilename"))
        Assert.Equal(1, form("Processed"))
        Assert.IsType(Of DateTime)(form("SASSubmittedDate"))
        Assert.Equal(2, VmrStatus("VMR0001"))

        ' Index 0 holds the finish message and "Started Processing" is second from the end, so the
        ' list runs newest first.
        Assert.Equal("Finished. Processed 1 records", shown(0))
        Assert.Contains("Loading Configuration for : Planning applications", shown)
        Assert.Contains("Processing record 1 of 1 (Submission ID:PA-2026-0001)", shown)
        Assert.Equal("Started Processing", shown(shown.Count - 2))
    End Sub

    <Fact>
    Public Sub RecordsWithoutTheFormIndicatorAreLeftAlone()
        ProcessNow()
        ' Records 2 and 3 keep status 1, get no package name and get no output folder.
        Assert.Equal(1, Record("submissions", 2)("StatusID"))
        Dim elevations As DataRow = Record("submissions", 3)
        Assert.Equal(1, elevations("StatusID"))
        Assert.Equal(DBNull.Value, elevations("DZAFilename"))
        Assert.False(Directory.Exists(Path.Combine(Sample.Folder, "output", "PA-2026-0002")))
    End Sub

    <Fact>
    Public Sub AMissingDocumentIsLoggedAndTheRestGoesOn()
        File.Delete(Path.Combine(Sample.Folder, "scans", "PA-2026-0001-plan.txt"))
        ProcessNow()
        ' The trace names the missing scan's full path; the package lists only the form, and the
        ' record still reaches status 2.
        Assert.Contains("Error adding file ( " & Sample.Folder & "/scans/PA-2026-0001-plan.txt ) into DZA folder - cannot find file", Traces())
        Assert.Equal({"AF{PA-2026-0001-form}.txt"}, Package("PA-2026-0001").Tables("PhysicalDocuments").Rows.Cast(Of DataRow)().Select(Function(d) CStr(d("FileName"))))
        Assert.Equal(2, Record("submissions", 1)("StatusID"))
    End Sub

    <Fact>
    Public Sub ARecordWhosePackageCannotBeMadeOrDeliveredIsLeftForTheNextRun()
        ' Planning applications cannot load the document schema; the capture cannot reach LADS.
        Dim schemas As String = Path.Combine(Sample.Folder, "schemas1")
        ' schemas1 gets only a copy of ApplicationDetails.xsd, while configuration 2 gets a LADS
        ' folder that does not exist.
        Directory.CreateDirectory(schemas)
        File.Copy(Path.Combine(Sample.Folder, "schemas", "ApplicationDetails.xsd"), Path.Combine(schemas, "ApplicationDetails.xsd"))
        m_sample.Query("SASConfig", "UPDATE configurations SET SchemaLocation = @p0 WHERE ID_Configuration = 1", schemas)
        m_sample.Query("SASConfig", "UPDATE configurations SET LADSDirectory = @p0 WHERE ID_Configuration = 2", Path.Combine(Sample.Folder, "missing"))
        ProcessNow()
        ' Neither record moves on, nothing reaches lads, and VMR0002 keeps status 1.
        Assert.Equal(1, Record("submissions", 1)("StatusID"))
        Assert.Equal(1, Record("capture", 1)("StatusID"))
        Assert.Empty(Directory.GetFiles(Path.Combine(Sample.Folder, "lads")))
        Assert.Equal(1, VmrStatus("VMR0002"))
    End Sub

    <Fact>
    Public Sub AnUnknownBarcodeAtVmrIsLoggedAsAnErrorAndTheRecordIsStillUpdated()
        ' VMR.exe has no VMR9999, so its fault text, "No application has the barcode VMR9999.", is
        ' what the error trace must hold; the record still reaches status 2.
        m_sample.Query("Applications", "UPDATE submissions SET VMRBarcode = @p0 WHERE ID = 1", "VMR9999")
        ProcessNow()
        Assert.Contains("Error updating VMR webservice.  Error:No application has the barcode VMR9999.", File.ReadAllText(TraceFile("WW.Errors.txt")))
        Assert.Contains("Error updating VMR webservice", File.ReadAllText(TraceFile("Information.txt")))
        Assert.Equal(2, Record("submissions", 1)("StatusID"))
    End Sub

    <Fact>
    Public Sub CaptureDatabasesExtractByTheirVersionFlags()
        ProcessNow()
        ' Under capture version BC, records 1 and 2 are packaged, marked Processed -1 and share
        ' one package name, while record 3 waits.
        For Each id As Integer In {1, 2}
            Dim captured As DataRow = Record("capture", id)
            Assert.Equal(2, captured("StatusID"))
            Assert.Equal(-1, captured("Processed"))
            Assert.Equal("{101-2-1}_newapp.dza", captured("DZAFilename"))
        Next
        Assert.Equal("7", Package("BC-2026-0001").Tables("ApplicationDetails").Rows(0)("ID_objectType"))
        Assert.Equal(1, Record("capture", 3)("StatusID"))

        ' With version DC, the next run takes record 3 instead, packaged as PA-2026-0003 with
        ' object type 3.
        m_sample.Query("SASConfig", "UPDATE configurations SET CaptureVersion = @p0 WHERE ID_Configuration = 2", "DC")
        ProcessNow()
        Assert.Equal(-1, Record("capture", 3)("Processed"))
        Assert.Equal("3", Package("PA-2026-0003").Tables("ApplicationDetails").Rows(0)("ID_objectType"))
        Assert.Equal(2, VmrStatus("VMR0004"))
    End Sub

    <Fact>
    Public Sub AnUnknownCaptureVersionIsLogged()
        m_sample.Query("SASConfig", "UPDATE configurations SET CaptureVersion = @p0 WHERE ID_Configuration = 2", "XX")
        ProcessNow()
        ' The unknown version is traced, its extract never loads, and capture record 1 keeps
        ' status 1.
        Assert.Contains("Unrecognised Capture Version specified : XX", Traces())
        Assert.DoesNotContain("Loaded Config for Building control capture. ExtractRecordsSQL:select * from submissions", Traces())
        Assert.Equal(1, Record("capture", 1)("StatusID"))
    End Sub

    <Fact>
    Public Sub AStatementTheDatabaseRejectsIsLoggedAndTheNextConfigurationGoesOn()
        m_sample.Query("SASConfig", "UPDATE configurations SET DBTableName = @p0 WHERE ID_Configuration = 1", "missing")
        ProcessNow()
        ' The database rejects the missing table; its error is traced, and configuration 2 still
        ' processes its record.
        Assert.Contains("Error in main function: ", Traces())
        Assert.Contains("no such table: missing", Traces())
        Assert.Equal(2, Record("capture", 1)("StatusID"))
    End Sub

    <Fact>
    Public Sub TimerModeProcessesAfterItsTimerThenStartsItAgain()
        ' Sample's constructor sets Mode back to "now", so this setting lasts only until the next
        ' test builds its sample.
        SetAppSetting("Mode", "timer")
        ' The capture configuration's schema folder is missing at the first run, which ends in an error.
        Dim schemas As String = Path.Combine(Sample.Folder, "schemas2")
        m_sample.Query("SASConfig", "UPDATE configurations SET SchemaLocation = @p0 WHERE ID_Configuration = 2", schemas)
        ProcessNow()
        ' In timer mode nothing is processed before ProcessNow returns.
        Assert.Equal(1, Record("submissions", 1)("StatusID"))
        ' The first tick fails on the missing schemas2 folder, yet the submissions record has been
        ' processed by the time the error appears.
        WaitFor(Function() Directory.Exists(TraceFile("")) AndAlso Traces().Contains("Error in main function: "))
        Assert.Equal(2, Record("submissions", 1)("StatusID"))
        ' With the schemas copied, a later tick processes the capture record, and two restarts
        ' mean both ticks have finished.
        FileIO.FileSystem.CopyDirectory(Path.Combine(Sample.Folder, "schemas"), schemas)
        WaitFor(Function() CInt(Record("capture", 1)("StatusID")) = 2)
        WaitFor(Function() Restarts() = 2)
    End Sub

    <Fact>
    Public Sub StartMonitorProcessesOnItsTimerFromAppSettings()
        ' StartMonitor is given the sample's logs folder through the Shared LogDir before it
        ' starts.
        CoreSAS.CoreSAS.LogDir = Path.Combine(Sample.Folder, "logs")
        m_core = New CoreSAS.CoreSAS
        m_core.StartMonitor()
        ' StartMonitor returns before processing, so the tick has to be awaited.
        Assert.Equal(1, Record("submissions", 1)("StatusID"))
        WaitFor(Function() CInt(Record("submissions", 1)("StatusID")) = 2)
        Assert.Equal(2, VmrStatus("VMR0001"))
        Assert.True(File.Exists(Path.Combine(Sample.Folder, "lads", "{101-1-1}_newapp.dza")))
        ' The next tick processes the record again once it is back at status 1.
        m_sample.Query("Applications", "UPDATE submissions SET StatusID = @p0 WHERE ID = 1", 1)
        WaitFor(Function() CInt(Record("submissions", 1)("StatusID")) = 2)
        ' Two restarts mean both ticks have finished before Dispose runs.
        WaitFor(Function() Restarts() = 2)
    End Sub

End Class
