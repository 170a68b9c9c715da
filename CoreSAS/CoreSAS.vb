Imports System.IO
Imports System.Security
Imports System.Xml
Imports System.Data
Imports System.Threading
Imports System
Imports System.Configuration
Imports ICSharpCode.SharpZipLib.Zip
Public Class CoreSAS
    ''' <summary>
    ''' Raised after each assignment to CurrentStatus, so by the time handlers run, the property
    ''' already returns the new text.
    ''' </summary>
    Public Event statuschanged()
    ''' <summary>
    ''' The setter stores the value first, then logs it with a "StatusChange:" prefix, then raises
    ''' statuschanged. Any code that sets the status therefore also writes a log entry.
    ''' </summary>
    Public Property CurrentStatus() As String
        Set(ByVal Value As String)
            m_status = Value

            ProcessActivity("StatusChange:" & Value)
            RaiseEvent statuschanged()
        End Set
        Get
            Return m_status
        End Get
    End Property


    Private m_status As String
    Dim SASDatabaseString As String
    Dim DatabaseIDToProcess As String
    ''' <summary>
    ''' Filled once by Startmonitor2 with the live configuration rows. NewTimerElapsedFunction walks
    ''' this snapshot on every tick, so rows changed later in the database are not seen until
    ''' Startmonitor2 runs again.
    ''' </summary>
    Dim DatabasesToProcess As New DataTable
    ''' <summary>
    ''' Cleared and refilled by GetConfigurationFromDataBase with the single row that matches the
    ''' requested ID.
    ''' </summary>
    Dim Configs As New DataTable

    ''' <summary>
    ''' The fields from here down hold the settings of one configuration. They are set either by
    ''' StartMonitor from app settings or by NewTimerElapsedFunction from a configuration row.
    ''' tmrMain_Elapsed and its helpers read them, so they must be set before each run, and
    ''' configurations can only be processed one after another.
    ''' </summary>
    Private AddPhysicalDocuments As Boolean
    ''' <summary>
    ''' The AD_ fields hold column names in the source table, not values; they are used as keys into
    ''' the source rows.
    ''' </summary>
    Private AD_SubmissionID As String
    Private AD_objectType As String
    Private AD_Description As String
    Private AD_DateSubmitted As String
    Private AD_DateEntered As String
    Private SchemaLocations As String
    ''' <summary>
    ''' Comma-separated column names that are copied as they stand from each source row into
    ''' ApplicationDetails.
    ''' </summary>
    Private AD_ListOfFields As String
    Private arrList() As String
    Private OutputFolder As String
    Private StatusField As String
    Private DBConnectionString As String
    Private AFField As String
    ''' <summary>
    ''' Selects the records still at status 1 that tmrMain_Elapsed turns into packages.
    ''' </summary>
    Private ExtractRecordsSQL As String
    Private DBTableName As String
    Private Verbose As Boolean
    ''' <summary>
    ''' Ends with "= " so that AddDocuments can append a parameter placeholder for the submission
    ''' ID.
    ''' </summary>
    Private ExtractDocumentInfoSQL As String
    Private AuthorityID As Integer
    Private systemID As String
    Private IDField As String
    Private LADSDirectory As String
    ''' <summary>
    ''' Ends with an opening quote. tmrMain_Elapsed appends the escaped submission ID and the
    ''' closing quote, then fills the {{DZAFilename}} and {{TIME}} tokens.
    ''' </summary>
    Private UpdateRecordSQL As String
    Private AD_DZAFileName As String
    Private AD_SASsubmittedDateField As String
    Private NewStatusValue As Integer
    ''' <summary>
    ''' The PD_ fields are column names for the document rows read by AddDocuments and
    ''' ProcessDocuments.
    ''' </summary>
    Private PD_ListOfFields As String
    Private PD_FileName As String
    Private PD_DocNo As String
    Private PD_SheetNo As String
    Private PD_RevNo As String
    Private PD_Description As String
    Private PD_DateCreated As String
    Private PD_DocumentType As String
    ''' <summary>
    ''' Selects the capture-style record filter, the object type lookup through GetObjectType, and
    ''' the capture form of the update statement.
    ''' </summary>
    Private IS_CaptureDB As Boolean
    ''' <summary>
    ''' True routes every query through OleDb; False routes it through SqlClient on the same shared
    ''' connection.
    ''' </summary>
    Private AccessDB As Boolean
    ''' <summary>
    ''' Stored document paths have MappedDriveLetter replaced with UNCPath before the files are
    ''' opened.
    ''' </summary>
    Private MappedDriveLetter As String
    Private UNCPath As String

    ''' <summary>
    ''' Database-driven start. It reads the configuration database connection string and Mode, which
    ''' defaults to "timer", then loads every live configuration row once into DatabasesToProcess.
    ''' In timer mode each tick runs NewTimerElapsedFunction; in any other mode it runs once,
    ''' synchronously.
    ''' </summary>
    Public Sub Startmonitor2()
        CurrentStatus = "Started Processing"
        SASDatabaseString = GetConfigurationSetting("SASConfigurationDataBaseConnectionString", "")
        Mode = GetConfigurationSetting("Mode", "timer")

        Try
            ' If the setting cannot be converted to Boolean, the Catch makes logging verbose.
            Verbose = ConfigurationManager.AppSettings("Verbose")
        Catch
            Verbose = True
        End Try

        ' Declared as Object, so Open and Close are bound at run time.
        Dim cn As Object = New SqlClient.SqlConnection
        With cn
            .ConnectionString = SASDatabaseString
            .Open()
        End With
        Dim dt_command As New sqlclient.SqlCommand
        ' Only rows with live=1 are processed; the row order here sets the order in which
        ' configurations run.
        dt_command.CommandText = "select * from configurations where live=1"
        dt_command.Connection = cn
        Dim ADP As New SqlClient.SqlDataAdapter
        ' Clearing first stops a repeated call from doubling the configuration rows.
        DatabasesToProcess.Clear()
        ADP.SelectCommand = dt_command
        ADP.Fill(DatabasesToProcess)
        cn.Close()

        If UCase(Mode) = "TIMER" Then
            ' MinutesToWait is converted to milliseconds; for example, 5 gives 300000. A missing
            ' or non-numeric value throws here, before the timer starts.
            tmrMain.Interval = CInt(ConfigurationManager.AppSettings("MinutesToWait")) * 60000
            tmrMain.Enabled = True
            AddHandler tmrMain.Elapsed, AddressOf NewTimerElapsedFunction
            tmrMain.Start()
        Else
            ' With a Nothing sender, tmrMain_Elapsed does not restart the timer, and the Finally
            ' in NewTimerElapsedFunction also skips the restart in this mode.
            NewTimerElapsedFunction(Nothing, Nothing)
        End If
    End Sub

    ''' <summary>
    ''' For each configuration row, copies the row's columns into the shared fields, builds the
    ''' select and update SQL, and then calls tmrMain_Elapsed to process that configuration's
    ''' records. An exception ends the loop and skips the remaining configurations, but the Finally
    ''' still restarts the timer in timer mode.
    ''' </summary>
    Private Sub NewTimerElapsedFunction(ByVal sender As Object, ByVal e As System.Timers.ElapsedEventArgs)
        Try
            For Each dr As DataRow In DatabasesToProcess.Rows
                ' This refills Configs, but every value below is read from dr.
                GetConfigurationFromDataBase(dr("ID_Configuration"))

                If UCase(Mode) = "TIMER" Then
                    ' In timer mode the log directory comes from the configuration row; otherwise
                    ' it comes from the LogDirectory app setting, with "c:\" as the default.
                    LogDir = dr("Logdir")
                Else
                    LogDir = GetConfigurationSetting("LogDirectory", "c:\")

                End If
                ProcessActivity("SAS configuration being loaded from database - id_configuration:" & dr("ID_Configuration"), True)
                CurrentStatus = "Loading Configuration for : " & dr("description")
                ' Each dr(...) value is converted implicitly, so a DBNull or an unconvertible
                ' value in any of these columns throws and ends the loop.
                AddPhysicalDocuments = dr("ExpectingScannedDocuments")

                AD_SubmissionID = dr("DBField_submissionID")
                AD_objectType = dr("DBField_ObjectType")
                AD_Description = dr("DBField_Description")
                AD_DateSubmitted = dr("DBField_DateSubmitted")
                AD_DateEntered = dr("DBField_DateEntered")

                SchemaLocations = dr("SchemaLocation")
                ProcessActivity("Schema Location: " & SchemaLocations)
                AD_ListOfFields = dr("ApplicationFieldNamesList")
                ProcessActivity("List of specific Application field names:" & AD_ListOfFields)
                OutputFolder = dr("OutputFolder")
                StatusField = dr("DBField_statusid")
                DBConnectionString = dr("DataBaseConnectionString")
                ProcessActivity("Database connection string:" & DBConnectionString)
                AFField = dr("DBField_ApplicationFormIndicator")
                DBTableName = dr("DBTableName")
                IS_CaptureDB = dr("ISCaptureDB")
                CaptureVersion = dr("CaptureVersion")

                If IS_CaptureDB = True Then
                    ' DC and BC choose different sets of flag columns, any of which must equal -1.
                    ' Any other CaptureVersion is logged, and Continue For skips the whole
                    ' configuration.
                    Select Case CaptureVersion
                        Case "DC"
                            ExtractRecordsSQL = "select * from " & DBTableName & " where " & StatusField & " = 1 and " & _
                                "(IS_planningapplication = -1 or is_advertisementconsent = -1 or is_woodland = -1 or is_householder = -1 or " & _
                                "is_listedbuilding = -1 or is_LDC192 = -1 or is_LDC191 = -1)"
                        Case "BC"
                            ExtractRecordsSQL = "select * from " & DBTableName & " where " & StatusField & " = 1 and " & _
                               "(IS_fullplans = -1 or is_buildingnotice = -1 or is_regularisationcert = -1 or is_replacementdandw = -1)"
                        Case Else
                            ProcessActivity("Unrecognised Capture Version specified : " & CaptureVersion)
                            Continue For
                    End Select
                Else
                    ' A non-capture record must be at status 1 and have its application form
                    ' indicator column equal to 1.
                    ExtractRecordsSQL = "select * from " & DBTableName & " where " & StatusField & " = 1 and " & AFField & " = 1 "

                End If

                ExtractDocumentInfoSQL = "select * from " & DBTableName & " where " & AD_SubmissionID & " = "

                AD_DZAFileName = dr("DBField_DZAFilename")
                AD_SASsubmittedDateField = dr("DBField_SASSubmittedDate")
                NewStatusValue = dr("NewStatusValue")

                ' Now() is fixed into the text when the configuration loads, so every record in
                ' this run gets the same timestamp. This text has no {{TIME}} token, so that
                ' replacement has no effect. Capture sets Processed=-1; otherwise the statement
                ' sets Processed=1 and also requires the form indicator to be 1.
                If IS_CaptureDB = True Then
                    UpdateRecordSQL = "update " & DBTableName & " set " & _
                                    StatusField & "= " & NewStatusValue & "," & AD_SASsubmittedDateField & "='" & Now() & "', Processed=-1, " & _
                                    AD_DZAFileName & "='{{DZAFilename}}' where " & AD_SubmissionID & " = '"
                Else
                    UpdateRecordSQL = "update " & DBTableName & " set " & _
                                              StatusField & "= " & NewStatusValue & "," & AD_SASsubmittedDateField & "='" & Now() & "', Processed=1," & _
                                              AD_DZAFileName & "='{{DZAFilename}}' where " & AFField & " = 1 and " & AD_SubmissionID & " = '"

                End If
                AuthorityID = dr("AuthorityID")
                systemID = dr("SystemID")
                IDField = dr("DBField_IDField")
                LADSDirectory = dr("LADSDirectory")

                PD_ListOfFields = dr("DocumentFieldNamesList")
                PD_FileName = dr("DBField_Filename")
                PD_DocNo = dr("DBField_DocNo")
                PD_SheetNo = dr("DBField_SheetNo")
                PD_RevNo = dr("DBField_RevNo")
                PD_Description = dr("DBField_Description")
                PD_DateCreated = dr("DBField_DateEntered")
                PD_DocumentType = dr("DBField_DocType")

                AccessDB = dr("AccessDB")
                MappedDriveLetter = dr("MappedDriveLetter")
                UNCPath = dr("UNCPath")

                VMRFileIDBarcodeFieldName = dr("VMRFileIDBarcodeFieldName")

                ProcessActivity("Loaded Config for " & dr("description") & ". ExtractRecordsSQL:" & ExtractRecordsSQL)

                ' Called once per configuration with a Nothing sender, so tmrMain_Elapsed leaves
                ' the timer stopped until the Finally below restarts it after all configurations.
                tmrMain_Elapsed(Nothing, e)
            Next
        Finally
            ' The restart happens even when an exception ended the loop early.
            If UCase(Mode) = "TIMER" Then
                ProcessActivity("Restarted timer @ " & Now().ToString)
                tmrMain.Start()
            End If
        End Try

    End Sub


    ''' <summary>
    ''' The integer ID is concatenated into the SQL text, and the result lands in Configs.
    ''' </summary>
    Private Sub GetConfigurationFromDataBase(ByVal v_DatabaseID As Integer)
        Dim cn As Object
        cn = New SqlClient.SqlConnection
        With cn
            .ConnectionString = SASDatabaseString
            .Open()
        End With
        Dim dt_command As New sqlclient.SqlCommand
        dt_command.CommandText = "select * from configurations where id_configuration=" & v_DatabaseID
        dt_command.Connection = cn
        Dim ADP As New SqlClient.SqlDataAdapter
        ADP.SelectCommand = dt_command
        Configs.Clear()
        ADP.Fill(Configs)
        cn.Close()

    End Sub

    ''' <summary>
    ''' App-settings start for a single configuration. Capture mode always uses the
    ''' fullplans/buildingnotice flag set, with no CaptureVersion. Nothing runs at start-up; the
    ''' first run comes one interval later through tmrMain_Elapsed.
    ''' </summary>
    Public Sub StartMonitor()

        Try
            Verbose = ConfigurationManager.AppSettings("Verbose")
        Catch
            Verbose = True
        End Try


        Try
            ProcessActivity("SAS configuration being loaded", True)

            ' These implicit conversions from strings can throw. Any failure goes to the Catch, is
            ' logged, and the timer is never started.
            AddPhysicalDocuments = ConfigurationManager.AppSettings("ExpectingScannedDocuments")


            AD_SubmissionID = ConfigurationManager.AppSettings("DBField.submissionID")
            AD_objectType = ConfigurationManager.AppSettings("DBField.ObjectType")
            AD_Description = ConfigurationManager.AppSettings("DBField.Description")
            AD_DateSubmitted = ConfigurationManager.AppSettings("DBField.DateSubmitted")
            AD_DateEntered = ConfigurationManager.AppSettings("DBField.DateEntered")

            SchemaLocations = ConfigurationManager.AppSettings("SchemaLocation")
            ProcessActivity("Schema Location: " & SchemaLocations)
            AD_ListOfFields = ConfigurationManager.AppSettings("ApplicationFieldNamesList")
            ProcessActivity("List of specific Application field names:" & AD_ListOfFields)
            OutputFolder = ConfigurationManager.AppSettings("OutputFolder")
            StatusField = ConfigurationManager.AppSettings("DBField.statusid")
            DBConnectionString = ConfigurationManager.AppSettings("DataBaseConnectionString")
            ProcessActivity("Database connection string:" & DBConnectionString)
            AFField = ConfigurationManager.AppSettings("DBField.ApplicationFormIndicator")
            DBTableName = ConfigurationManager.AppSettings("DBTableName")
            IS_CaptureDB = ConfigurationManager.AppSettings("ISCaptureDB")
            If IS_CaptureDB = True Then
                ExtractRecordsSQL = "select * from " & DBTableName & " where " & StatusField & " = 1 and " & _
                    "(IS_fullplans = -1 or is_buildingnotice = -1 or is_regularisationcert = -1 or is_replacementdandw = -1)"
            Else
                ExtractRecordsSQL = "select * from " & DBTableName & " where " & StatusField & " = 1 and " & AFField & " = 1 "

            End If

            ExtractDocumentInfoSQL = "select * from " & DBTableName & " where " & AD_SubmissionID & " = "

            AD_DZAFileName = ConfigurationManager.AppSettings("DBField.DZAFilename")
            AD_SASsubmittedDateField = ConfigurationManager.AppSettings("DBField.SASSubmittedDate")
            NewStatusValue = ConfigurationManager.AppSettings("NewStatusValue")

            ' The {{TIME}} token is replaced per record with the short date at the moment of the
            ' update. This form sets no Processed column.
            If IS_CaptureDB = True Then
                UpdateRecordSQL = "update " & DBTableName & " set " & _
                                StatusField & "= " & NewStatusValue & "," & AD_SASsubmittedDateField & "='{{TIME}}', " & _
                                AD_DZAFileName & "='{{DZAFilename}}' where " & AD_SubmissionID & " = '"
            Else
                UpdateRecordSQL = "update " & DBTableName & " set " & _
                                          StatusField & "= " & NewStatusValue & "," & AD_SASsubmittedDateField & "='{{TIME}}', " & _
                                          AD_DZAFileName & "='{{DZAFilename}}' where " & AFField & " = 1 and " & AD_SubmissionID & " = '"

            End If

            ProcessActivity("Core Update Record SQL: " & UpdateRecordSQL)
            AuthorityID = ConfigurationManager.AppSettings("AuthorityID")
            systemID = ConfigurationManager.AppSettings("SystemID")
            IDField = ConfigurationManager.AppSettings("DBField.IDField")
            LADSDirectory = ConfigurationManager.AppSettings("LADSDirectory")

            PD_ListOfFields = ConfigurationManager.AppSettings("DocumentFieldNamesList")
            PD_FileName = ConfigurationManager.AppSettings("DBField.Filename")
            PD_DocNo = ConfigurationManager.AppSettings("DBField.DocNo")
            PD_SheetNo = ConfigurationManager.AppSettings("DBField.SheetNo")
            PD_RevNo = ConfigurationManager.AppSettings("DBField.RevNo")
            PD_Description = ConfigurationManager.AppSettings("DBField.Description")
            PD_DateCreated = ConfigurationManager.AppSettings("DBField.DateEntered")
            PD_DocumentType = ConfigurationManager.AppSettings("DBField.DocType")

            AccessDB = ConfigurationManager.AppSettings("AccessDB")
            MappedDriveLetter = ConfigurationManager.AppSettings("MappedDriveLetter")
            UNCPath = ConfigurationManager.AppSettings("UNCPath")
            VMRFileIDBarcodeFieldName = ConfigurationManager.AppSettings("VMRFileIDBarcodeFieldName")
            ProcessActivity("End of start monitor routine. ExtractRecordsSQL:" & ExtractRecordsSQL)

            ' Same minutes-to-milliseconds rule as Startmonitor2, but here the handler is
            ' tmrMain_Elapsed itself, so the timer restarts after each run because the sender is
            ' not Nothing.
            tmrMain.Interval = CInt(ConfigurationManager.AppSettings("MinutesToWait")) * 60000
            tmrMain.Enabled = True
            AddHandler tmrMain.Elapsed, AddressOf tmrMain_Elapsed
            tmrMain.Start()
        Catch ex As Exception
            ProcessActivity("Error:" & ex.Message, True)
        End Try


    End Sub

    ''' <summary>
    ''' Shared, so the last value assigned by any instance is seen by all of them.
    ''' </summary>
    Public Shared LogDir As String
    ''' <summary>
    ''' Frame 0 is ProcessActivity and frame 1 is its caller, so originator is the caller's caller.
    ''' For a status change made in tmrMain_Elapsed, frame 1 is the CurrentStatus setter and frame 2
    ''' is tmrMain_Elapsed.
    ''' </summary>
    Private Sub ProcessActivity(ByVal message As String, Optional ByVal _AlwaysRecord As Boolean = False, Optional ByVal _error As Boolean = False, Optional ByVal _Generic As Boolean = False)
        Dim st As New StackTrace(True)
        Dim sf As StackFrame = st.GetFrame(2)
        Dim originator As String = sf.GetMethod().Name
        ' Verbose forces every message to be recorded; otherwise only calls that pass
        ' _AlwaysRecord are recorded.
        If Verbose = True Then
            _AlwaysRecord = True
        End If
        If _AlwaysRecord = True Then
            ' Error messages carry the originator as a text prefix and go under "Errors"; other
            ' messages pass the originator as the third argument instead.
            If _error Then
                Tracer.Trace(originator & " : " & message, True, "Errors", True)
            Else
                Tracer.Trace(message, True, originator, _Generic)

            End If
        End If

    End Sub


    ''' <summary>
    ''' One timer is shared by both start routines; each one attaches its own Elapsed handler.
    ''' </summary>
    Private tmrMain As New System.Timers.Timer
    Dim Mode As String


    Dim CaptureVersion As String
    ''' <summary>
    ''' A 1-based number for the record in progress; after the loop, counter - 1 is the number of
    ''' records processed.
    ''' </summary>
    Private counter As Integer
    Private VMRFileIDBarcodeFieldName As String

    ''' <summary>
    ''' Runs the per-record pipeline on one shared connection. For each selected record it builds an
    ''' ApplicationDetails row and writes dza.xml into OutputFolder\SubmissionID, adding
    ''' PhysicalDocuments and copying the files there if configured. It then zips that folder's
    ''' files into its dza subfolder, copies the zip to LADSDirectory, updates the source row, and
    ''' notifies the VMR service. The timer is stopped first so that a long run cannot overlap the
    ''' next tick.
    ''' </summary>
    Private Sub tmrMain_Elapsed(ByVal sender As Object, ByVal e As System.Timers.ElapsedEventArgs)
        tmrMain.Stop()
        Dim connection As Object = Nothing
        Try
            ProcessActivity("Timer Elapsed", True)
            Dim dtApplicationDetails As New DataTable
            Dim _dza As New DataSet
            Dim dt As New DataTable

            Dim dt_row As DataRow
            _dza.DataSetName = "NewApplication"
            dt.TableName = "ApplicationDetails"
            ' The schema supplies the fixed columns. The names in AD_ListOfFields are added after
            ' it, split on commas without trimming, so "a, b" produces a column named " b".
            dt.ReadXmlSchema(Path.Combine(SchemaLocations, "ApplicationDetails.xsd"))

            ' Assume that application form has to be present
            Dim _s() As String = Split(AD_ListOfFields, ",")
            ProcessActivity("String List: " & AD_ListOfFields)

            For i As Integer = 0 To _s.Length - 1
                ' AddColumn logs failures such as a name the schema already defines, and carries
                ' on without the column.
                AddColumn(dt, _s(i), NewColType.NewColString)
            Next

            ' The connection opened here stays open for the whole run, and AddDocuments,
            ' GetObjectType and the update all reuse it. Its type follows the same AccessDB flag
            ' they test.
            If AccessDB Then
                ProcessActivity("Using OLEDB connection")
                connection = New OleDb.OleDbConnection
                With connection
                    .ConnectionString = DBConnectionString
                    .Open()
                End With
                Dim dt_command As New OleDb.OleDbCommand
                dt_command.CommandText = ExtractRecordsSQL
                dt_command.Connection = connection
                Dim ADP As New OleDb.OleDbDataAdapter
                ADP.SelectCommand = dt_command
                ADP.Fill(dtApplicationDetails)
            Else
                ProcessActivity("Using SQL connection")

                connection = New SqlClient.SqlConnection
                With connection
                    .ConnectionString = DBConnectionString
                    .Open()
                End With
                Dim dt_command As New SqlClient.SqlCommand
                dt_command.CommandText = ExtractRecordsSQL
                dt_command.Connection = connection
                Dim ADP As New SqlClient.SqlDataAdapter
                ADP.SelectCommand = dt_command
                ADP.Fill(dtApplicationDetails)
            End If

            ProcessActivity("Loaded datatables")

            counter = 1
            For Each dr As DataRow In dtApplicationDetails.Rows

                Dim statusText As String = ""
                statusText = "Processing record " & counter & " of " & dtApplicationDetails.Rows.Count
                Try
                    ' A missing submission ID column makes the indexer throw, and the status then
                    ' shows Unknown instead of failing the record.
                    statusText = statusText & " (Submission ID:" & dr(AD_SubmissionID).ToString() & ")"
                Catch
                    statusText = statusText & " (Submission ID:Unknown)"
                End Try
                CurrentStatus = statusText
                counter += 1
                ' dt never holds more than one row, because the row is removed after dza.xml is
                ' written.
                dt_row = dt.NewRow
                ' added dynamic column
                For i As Integer = 0 To _s.Length() - 1
                    Try
                        ' A listed column absent from the source is logged and left empty; the row
                        ' is still produced.
                        dt_row(_s(i)) = dr(_s(i))
                    Catch
                        ProcessActivity("Field " & _s(i) & "not found in database")
                    End Try

                Next

                ' objecttype is a lookup field and it will use a callback to get its value from the existing table
                If IS_CaptureDB = True Then
                    ' The source value is converted to Integer for the lookup. GetObjectType
                    ' returns "-1" when no template matches and "" when the query fails.
                    dt_row("ID_objectType") = GetObjectType(dr(AD_objectType), connection)
                Else
                    LoadField("ID_objectType", AD_objectType, dt_row, dr)
                End If

                LoadField("Description", AD_Description, dt_row, dr)
                LoadField("SubmissionID", AD_SubmissionID, dt_row, dr)
                LoadField("DateSubmitted", AD_DateSubmitted, dt_row, dr)
                LoadField("DateEntered", AD_DateEntered, dt_row, dr)

                dt.Rows.Add(dt_row)

                ' A DataTable can belong to only one DataSet, so dt is removed again after
                ' writing. That lets the same table be added on the next record.
                _dza.Tables.Add(dt)

                ' One folder per submission ID, reused if it already exists. Everything at its top
                ' level goes into the zip, including files left from earlier runs.
                Dim ApplicationStoreLocation As String = Path.Combine(OutputFolder, dr(AD_SubmissionID))


                If Not Directory.Exists(ApplicationStoreLocation) Then
                    Directory.CreateDirectory(ApplicationStoreLocation)
                End If

                If AddPhysicalDocuments Then
                    ' The application row's filename column is passed on as the application form
                    ' file, which ProcessDocuments compares against each document's raw stored
                    ' path.
                    AddDocuments(_dza, dr(AD_SubmissionID), connection, ApplicationStoreLocation, dr(PD_FileName))
                End If

                _dza.WriteXml(Path.Combine(ApplicationStoreLocation, "dza.xml"))

                _dza.Tables.Remove(dt)
                ' Removing the table frees the name PhysicalDocuments for the next record's
                ' AddDocuments call.
                If _dza.Tables.Contains("PhysicalDocuments") Then
                    _dza.Tables.Remove("PhysicalDocuments")
                End If

                dt.Rows.Remove(dt_row)

                Dim ZippedLocation As String = Path.Combine(ApplicationStoreLocation, "dza")

                If Not Directory.Exists(ZippedLocation) Then
                    Directory.CreateDirectory(ZippedLocation)
                End If


                ' For example, AuthorityID 12, SystemID "S1" and ID 345 give
                ' "{12-S1-345}_newapp.dza".
                Dim newfn As String = "{" & AuthorityID & "-" & systemID & "-" & dr(IDField) & "}_newapp.dza"
                Dim newfn_path As String = Path.Combine(ZippedLocation, newfn)

                ' File.Create overwrites any existing package of the same name.
                Dim zipOutputStream1 As New ZipOutputStream(File.Create(newfn_path))
                Try
                    ' Level 9 is the strongest compression. Setting a password makes the library
                    ' encrypt each entry written after it.
                    zipOutputStream1.SetLevel(9)
                    zipOutputStream1.Password = "ZIP_PASSWORD_PLACEHOLDER"
                    '-- to compress the output file to the maximum
                    Dim gDirectoryInfo As New DirectoryInfo(ApplicationStoreLocation)
                    ' GetFiles is not recursive, so the dza subfolder and the zip being written
                    ' are left out of the package.
                    For Each gFileInfo As FileInfo In gDirectoryInfo.GetFiles()

                        Dim stream As System.IO.FileStream = System.IO.File.OpenRead(gFileInfo.FullName)
                        ' A VB array bound is the upper index, so the buffer holds Length+1 bytes,
                        ' and Length-1 of the buffer equals the file size. A 1000-byte file gives
                        ' a 1001-element array, from which 1000 bytes are read and later written.
                        Dim buffer(stream.Length) As Byte

                        stream.Read(buffer, 0, buffer.Length - 1)
                        stream.Close()

                        Dim entry As New ZipEntry(ZipEntry.CleanName(gFileInfo.Name))

                        ' Entries are stamped with the packaging time, not the file's own time.
                        entry.DateTime = DateTime.Now
                        entry.Comment = "Application Document file"

                        zipOutputStream1.PutNextEntry(entry)
                        zipOutputStream1.Write(buffer, 0, buffer.Length - 1)
                    Next
                    gDirectoryInfo = Nothing
                    zipOutputStream1.Finish()
                Finally
                    zipOutputStream1.Close()
                End Try
                zipOutputStream1 = Nothing

                Dim dest As String = Path.Combine(LADSDirectory, newfn)

                Try
                    ' A failed copy is rethrown to the outer Catch. The record is then left at its
                    ' old status and picked up again on a later run, and the remaining records in
                    ' this run are skipped.
                    File.Copy(newfn_path, dest, True)
                Catch ex As Exception
                    ProcessActivity("Unable to copy file to " & dest & ". Error: " & ex.Message)
                    Throw
                End Try


                Dim _sql As String = ""

                ' Single quotes in the ID are doubled; for example, O'Neil becomes 'O''Neil' in
                ' the WHERE clause.
                _sql = UpdateRecordSQL & Replace(dr(AD_SubmissionID).ToString(), "'", "''") & "'"
                _sql = Replace(_sql, "{{DZAFilename}}", newfn)

                ' Only the statement built by StartMonitor contains {{TIME}}.
                _sql = Replace(_sql, "{{TIME}}", FormatDateTime(Now, DateFormat.ShortDate))
                ProcessActivity("Actual SQL to run:" & _sql)
                Dim RecCount As Integer = 0
                If AccessDB Then
                    Dim cmd As New System.Data.OleDb.OleDbCommand
                    cmd.CommandText = _sql
                    cmd.Connection = connection

                    ' RecCount is only logged; 0 means no row matched the WHERE clause.
                    RecCount = cmd.ExecuteNonQuery()
                Else
                    Dim cmd As New sqlclient.SqlCommand
                    cmd.CommandText = _sql
                    cmd.Connection = connection
                    RecCount = cmd.ExecuteNonQuery()
                End If
                ProcessActivity("number of records updated:" & RecCount)

                ' A VMR failure is logged as an error and does not stop the loop. The source row
                ' has already been updated by this point.
                Try

                    ProcessActivity("Attempting to update VMR web service")

                    Dim vmrwebservice As New VMR_Service.Service1

                    vmrwebservice.Url = GetConfigurationSetting("VMR_Web_Service_URL", "http://203.0.113.10:9127/vmr-v2/")
                    ProcessActivity("Attempting to connect to:" & vmrwebservice.Url)
                    Dim Ref_No As String = dr(VMRFileIDBarcodeFieldName)
                    ProcessActivity("Attempting to retrieve data for refno:" & Ref_No)
                    Dim ds_vmr As New DataSet
                    ds_vmr = vmrwebservice.getinfo(Ref_No)

                    ' Only the first row of the first table is used; an empty result throws into
                    ' the Catch below.
                    Dim ID_application As Integer = ds_vmr.Tables(0).Rows(0).Item("ID_Application")
                    Dim ID_client As Integer = ds_vmr.Tables(0).Rows(0).Item("ID_Client")

                    ProcessActivity("Attempting to update VMR application to status 2. ID_Application:" & ID_application & "; ID_Client:" & ID_client)
                    ' The application is moved to status 2 for every processed record.
                    vmrwebservice.UpdateStatus(ID_application, ID_client, 2)

                    ProcessActivity("It would appear the update has been successful")

                Catch ex As Exception
                    ProcessActivity("Error updating VMR webservice.  Error:" & ex.Message, True, True, True)
                End Try

            Next

            CurrentStatus = "Finished. Processed " & (counter - 1) & " records"
            connection.close()
            connection.dispose()


            ' A real timer event restarts the timer here. Direct calls pass Nothing and leave the
            ' restart to their caller.
            If sender IsNot Nothing Then
                ProcessActivity("Restarted timer @ " & Now().ToString)
                tmrMain.Start()

            End If
        Catch ex As Exception
            ' Any failure ends the run for all remaining records. Records not yet updated stay at
            ' status 1 and are retried later.
            ProcessActivity("Error in main function: " & ex.Message, True)
            If connection IsNot Nothing Then connection.Close()
            If sender IsNot Nothing Then tmrMain.Start()
        End Try
    End Sub

    Private Sub AddDocuments(ByRef _dza As DataSet, ByVal _SubmissionID As String, ByVal _DBConn As Object, ByVal _StorageLocation As String, ByVal _AppFormFileName As String)
        ' add physical documents to XML
        Dim dtDocstoProcess As New DataTable


        If AccessDB Then
            ProcessActivity("OLEDB route")
            Dim cmd As New System.Data.OleDb.OleDbCommand
            cmd.CommandText = ExtractDocumentInfoSQL & "?"
            cmd.Parameters.AddWithValue("@SubmissionID", _SubmissionID)
            ' Late-bound assignment; it works because tmrMain_Elapsed opened the connection using
            ' the same AccessDB test.
            cmd.Connection = _DBConn
            Dim adp As New System.Data.OleDb.OleDbDataAdapter
            adp.SelectCommand = cmd
            adp.Fill(dtDocstoProcess)
        Else
            ProcessActivity("SQL route")
            Dim cmd As New SqlClient.SqlCommand
            cmd.CommandText = ExtractDocumentInfoSQL & "@SubmissionID"
            cmd.Parameters.AddWithValue("@SubmissionID", _SubmissionID)
            cmd.Connection = _DBConn
            Dim adp As New SqlClient.SqlDataAdapter
            adp.SelectCommand = cmd
            adp.Fill(dtDocstoProcess)
        End If
        ProcessDocuments(_dza, _SubmissionID, dtDocstoProcess, _StorageLocation, _AppFormFileName)


    End Sub

    ''' <summary>
    ''' Builds a PhysicalDocuments table from its schema plus the PD_ListOfFields columns, with one
    ''' row per source file found on disk, and copies each file into the submission folder. The
    ''' table is added to _dza only after every row succeeds. Any exception is logged and rethrown,
    ''' so the record fails as a whole.
    ''' </summary>
    Private Sub ProcessDocuments(ByRef _dza As DataSet, ByVal _SubmissionID As String, ByVal _dtDocstoProcess As DataTable, ByVal _StorageLocation As String, ByVal _AppFormFileName As String)
        Try

            Dim dtPhysicalDocs As New DataTable


            Dim dr_New As DataRow
            Dim Path_FileName As String
            dtPhysicalDocs.TableName = "PhysicalDocuments"
            Dim _schemaloc As String
            _schemaloc = Path.Combine(SchemaLocations, "PhysicalDocuments.xsd")

            ProcessActivity("loading " & _schemaloc)
            dtPhysicalDocs.ReadXmlSchema(_schemaloc)


            Dim _s() As String = Split(PD_ListOfFields, ",")
            ProcessActivity("Field List String : " & PD_ListOfFields)

            For i As Integer = 0 To _s.Length - 1
                AddColumn(dtPhysicalDocs, _s(i), NewColType.NewColString)
            Next

            For Each dr_each As DataRow In _dtDocstoProcess.Rows
                ' The mapped drive prefix is swapped for the UNC path before the existence check.
                Path_FileName = ReplaceMappedPath(dr_each(PD_FileName))
                ProcessActivity("Processing file : " & Path_FileName & " - value in DB - " & dr_each(PD_FileName))
                If File.Exists(Path_FileName) Then
                    Dim FileD As New FileInfo(Path_FileName)
                    Dim i As Integer = 0
                    dr_New = dtPhysicalDocs.NewRow

                    For i = 0 To _s.Length - 1
                        Try
                            dr_New.Item(_s(i)) = dr_each(_s(i))
                        Catch
                            ProcessActivity("Field " & _s(i) & " not found in database")
                        End Try
                    Next
                    dr_New("FileName") = StripPath(Path_FileName)

                    LoadField("DocNo", PD_DocNo, dr_New, dr_each)
                    LoadField("SheetNo", PD_SheetNo, dr_New, dr_each)
                    LoadField("RevNo", PD_RevNo, dr_New, dr_each)
                    LoadField("Description", PD_Description, dr_New, dr_each)
                    LoadField("DateCreated", PD_DateCreated, dr_New, dr_each)
                    LoadField("DocType", PD_DocumentType, dr_New, dr_each)
                    Try
                        ' Bytes are divided by 1024 with floating division; for example, 3072
                        ' gives 3 and 1500 gives 1.46484375, then stored according to the schema
                        ' column type.
                        dr_New("FilesizeKb") = FileD.Length / 1024
                    Catch
                        dr_New("FilesizeKb") = 0
                    End Try

                    dr_New("mimeType") = "application/octet-stream"
                    ' Deal with the Application Form

                    If dr_each(PD_FileName) = _AppFormFileName Then
                        dr_New("DocNo") = "AF1"
                        Dim suffix As String = Path.GetFileNameWithoutExtension(Path_FileName)
                        Dim newfn As String = "AF{" & suffix & "}" & Path.GetExtension(Path_FileName)
                        ' output file system with AF{x} file name
                        Dim fi As New FileInfo(Path_FileName)
                        Dim fullpath As String = Path.Combine(fi.DirectoryName, newfn)

                        File.Copy(Path_FileName, fullpath, True)
                        File.Delete(Path_FileName)
                        Path_FileName = fullpath
                        dr_New("filename") = newfn
                    End If


                    dtPhysicalDocs.Rows.Add(dr_New)

                    ' DataRow column lookup ignores case when there is no exact match, so
                    ' "filename" reads the FileName value set above, or the AF name set for the
                    ' application form.
                    Dim DestinationLocation As String = Path.Combine(_StorageLocation, Path.GetFileName(dr_New("filename")))
                    ProcessActivity("attempting to copy from " & Path_FileName & " to: " & DestinationLocation)
                    ' Any earlier copy at the destination is deleted before the new copy is
                    ' written.
                    If File.Exists(DestinationLocation) Then
                        File.Delete(DestinationLocation)
                    End If
                    File.Copy(Path_FileName, DestinationLocation, True)
                Else

                    ProcessActivity("Error adding file ( " & Path_FileName & " ) into DZA folder - cannot find file", True)
                End If
            Next
            _dza.Tables.Add(dtPhysicalDocs)

        Catch ex As Exception
            ProcessActivity("Error . " & ex.Message, True)
            Throw
        End Try

    End Sub

    ''' <summary>
    ''' Returns the text after the last "/". Only if there is no "/" does it use the last "\". For
    ''' example, "C:\docs\plan.pdf" gives "plan.pdf", while "a\b/c\d.txt" gives "c\d.txt".
    ''' </summary>
    Private Function StripPath(ByVal filepath As String) As String
        Dim Pos As Integer
        ' find position of last "/"
        Pos = InStrRev(filepath, "/")
        If Pos = 0 Then
            Pos = InStrRev(filepath, "\")
        End If
        If Pos = 0 Then
            ' no path in filepath, return original
            Return filepath
        Else
            ' InStrRev is 1-based, so Right takes the Len - Pos characters after the separator.
            Return Right(filepath, Len(filepath) - Pos)
        End If
    End Function

    Private Function ReplaceMappedPath(ByRef r_FileName As String) As String
        ' Replace is case-sensitive by default and replaces every occurrence in the string, not
        ' only a leading one.
        Return Replace(r_FileName, MappedDriveLetter, UNCPath)
    End Function
    ''' <summary>
    ''' Copies one source column into one target column. A missing column or a failed type
    ''' conversion is logged and returns False instead of throwing, and none of the callers check
    ''' the result.
    ''' </summary>
    Private Function LoadField(ByVal _FieldName As String, ByVal _ValueName As String, ByRef _datarow As DataRow, ByVal _row As DataRow) As Boolean
        Try
            _datarow.Item(_FieldName) = _row.Item(_ValueName)
            Return True
        Catch ex As Exception
            ProcessActivity("Failed to process : " & _FieldName & " using: " & _ValueName & ". Error: " & ex.Message)
            Return False
            ' Will fail on date
        End Try


    End Function
    ''' <summary>
    ''' Returns the ObjectType of the first matching template as a string, "-1" when nothing
    ''' matches, and "" on any query failure. The integer is concatenated into the SQL text.
    ''' </summary>
    Private Function GetObjectType(ByVal templateID As Integer, ByVal _dbconn As Object) As String
        Dim _result As String = "-1"
        Dim _sql As String
        _sql = "select ObjectType from tbl_objtype where TemplateID = " & templateID
        ProcessActivity(_sql)
        Dim dt As New DataTable
        Try
            If AccessDB Then
                ProcessActivity("Access object")
                Dim cmd As New System.Data.OleDb.OleDbCommand
                cmd.CommandText = _sql
                cmd.Connection = _dbconn
                Dim adp As New System.Data.OleDb.OleDbDataAdapter()
                adp.SelectCommand = cmd
                adp.Fill(dt)
                If dt.Rows.Count > 0 Then
                    _result = dt.Rows(0).Item("ObjectType")
                End If

                Return _result
            Else
                ProcessActivity("SQL Object")
                Dim cmd As New SqlClient.SqlCommand
                cmd.CommandText = _sql
                cmd.Connection = _dbconn
                Dim adp As New SqlClient.SqlDataAdapter()
                adp.SelectCommand = cmd
                adp.Fill(dt)
                If dt.Rows.Count > 0 Then
                    _result = dt.Rows(0).Item("ObjectType")
                End If

                Return _result
            End If
        Catch ex As Exception
            ProcessActivity("Error :" & ex.Message, True)
            Return ""
        End Try


    End Function
    ''' <summary>
    ''' Adds a column of the chosen type. A failure such as a duplicate name is logged, not thrown,
    ''' so the caller carries on without that column.
    ''' </summary>
    Private Sub AddColumn(ByRef _dt As DataTable, ByVal _colName As String, ByVal _type As NewColType)

        Try
            Dim dref As New DataColumn
            With dref

                .ColumnName = _colName
                Select Case _type
                    Case NewColType.NewColString
                        .DataType = GetType(String)
                    Case NewColType.NewColBoolean
                        .DataType = GetType(Boolean)
                End Select
            End With
            _dt.Columns.Add(dref)
        Catch ex As Exception
            ProcessActivity("Error adding column " & _colName & ". Error: " & ex.Message, True)
        End Try
    End Sub
    Public Enum NewColType
        NewColString = 0
        NewColBoolean = 1
    End Enum
    ''' <summary>
    ''' Returns the default when the setting is missing or empty, because in VB Nothing compares
    ''' equal to "". For example, an absent Mode gives "timer". The method is Shared, so it can be
    ''' called without an instance.
    ''' </summary>
    Public Shared Function GetConfigurationSetting(ByVal setting As String, ByVal defaultValue As String) As String
        Try
            If ConfigurationManager.AppSettings(setting) <> "" Then
                Return ConfigurationManager.AppSettings(setting)
            Else
                Return defaultValue
            End If
        Catch
            Return defaultValue
        End Try
    End Function

End Class
