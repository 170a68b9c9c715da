' Writes timestamped trace lines to per-user, per-day text files under the configured log
' directory, and can also copy each line into an Information.txt file in the same folder. Trace
' finds the folder through GetTraceDir, writes a header the first time each file is used, then
' appends one line per call. A shared indent counter adds leading spaces so nested work reads as a
' hierarchy: Indent raises it, Outdent lowers it and AppTrace resets it. IOExceptions raised while
' tracing are caught and dropped, so a failed write does not reach the caller.
Imports System.IO
Imports System.Reflection.Assembly

Public Class Tracer
    ''' <summary>
    ''' Indent depth shared by every caller in the process; each level becomes two spaces before the
    ''' message, and Outdent stops it at zero.
    ''' </summary>
    Private Shared m_indent As Int64

    Public Shared Sub AppTrace()
        m_indent = 0
    End Sub

    Public Shared Function GetSysErrorText() As String
        ' Looks up the SysErrorText setting through CoreSAS, passing the built-in message as the
        ' default value.
        Return CoreSAS.GetConfigurationSetting("SysErrorText", "A system error has occurred. Please contact Contoso support.") ' MSG0020=An system error has occurred. Please contact support.
    End Function

    Public Shared Sub Indent()
        m_indent += 1
    End Sub

    Public Shared Sub Outdent()
        ' Don't allow a negative value
        If m_indent > 0 Then
            m_indent -= 1
        End If
    End Sub

    ''' <summary>
    ''' Builds LogDir, then the user name, then today's date as yyyyMMdd, and creates the folder if
    ''' needed; for example LogDir "C:\Logs" and user "Unknown" give "C:\Logs\Unknown\" followed by
    ''' the eight-digit date, so each day starts a fresh folder.
    ''' </summary>
    Public Shared Function GetTraceDir(ByVal v_username) As String
        Dim v_dir As String

        v_dir = CoreSAS.LogDir

        ' Get folder and ensure ends with a directory separator

        If Not v_dir.Substring(v_dir.Length - 1) = Path.DirectorySeparatorChar Then
            v_dir &= Path.DirectorySeparatorChar
        End If

        ' Create a sub-directory on name
        v_dir = Path.Combine(v_dir, CStr(v_username))

        ' Create a sub-directory on date
        v_dir = Path.Combine(v_dir, Now.ToString("yyyyMMdd"))

        ' CreateDirectory also creates missing parent folders, so the first trace of the day
        ' creates both the user folder and the date folder.
        If Not System.IO.Directory.Exists(v_dir) Then
            System.IO.Directory.CreateDirectory(v_dir)
        End If

        Return v_dir


    End Function

    ''' <summary>
    ''' Flushes before closing so buffered text reaches the file before the handle is released.
    ''' </summary>
    Private Shared Sub CloseWriter(ByVal _writer As StreamWriter)

        _writer.Flush()
        _writer.Close()

    End Sub

    ''' <summary>
    ''' Appends msg to WW.TRC.txt, or to WW.&lt;v_filename&gt;.txt when a name is given;
    ''' v_stacktrace adds the method name and line number, and v_AddToGeneric also appends the line
    ''' to Information.txt.
    ''' </summary>
    Public Shared Sub Trace(ByVal msg As String, _
                            Optional ByVal v_stacktrace As Boolean = True, _
                            Optional ByVal v_filename As String = "", _
                            Optional ByVal v_AddToGeneric As Boolean = False)

        Dim spacer As String
        Dim writestring As String
        ' User id and name are fixed, so every trace goes to the "Unknown" folder and every header
        ' shows 999.
        Const v_userid As Int32 = 999
        Const v_name As String = "Unknown"
        Dim v_InfoFile As String = ""
        Dim v_TraceFile As String
        Dim _writer As StreamWriter
        Dim frame As StackFrame
        Dim st As StackTrace
        Dim text As String

        Try
            If v_filename = "" Then
                v_TraceFile = GetTraceDir(v_name) & Path.DirectorySeparatorChar & "WW.TRC.txt"
            Else
                v_TraceFile = GetTraceDir(v_name) & Path.DirectorySeparatorChar & "WW." & v_filename & ".txt"
            End If


            ' The Information.txt header is written only when the file does not exist yet, so it
            ' appears once per day's folder.
            If v_AddToGeneric Then
                v_InfoFile = (GetTraceDir(v_name) & Path.DirectorySeparatorChar & "Information.txt")
                If Not System.IO.File.Exists(v_InfoFile) Then
                    ' Create a file to write to.
                    _writer = File.CreateText(v_InfoFile)
                    _writer.Write("Information Log for " & FormatDateTime(Date.Today, DateFormat.LongDate) & vbCrLf)
                    _writer.Write("CoreSAS DLL version: " & FileVersionInfo.GetVersionInfo(GetExecutingAssembly().Location).FileVersion & vbCrLf)
                    CloseWriter(_writer)
                End If
            End If

            ' Creates the trace file with its header on first use, so the append below always
            ' targets an existing file that already has a header.
            If Not System.IO.File.Exists(v_TraceFile) Then
                ' Create a file to write to.
                _writer = File.CreateText(v_TraceFile)
                _writer.Write("Trace Log " & Format(Now, "") & vbCrLf)
                _writer.Write("CoreWWAC DLL version: " & FileVersionInfo.GetVersionInfo(GetExecutingAssembly().Location).FileVersion & vbCrLf)
                _writer.Write("User ID : " & v_userid & " (" & v_name & ")" & vbCrLf & vbCrLf)
                CloseWriter(_writer)
            End If

            ' For example, m_indent = 3 gives six spaces between the prefix and msg.
            spacer = Space(m_indent * 2)


            If v_stacktrace Then
                st = New StackTrace(True)
                ' Frame 0 is Trace itself and frame 1 its direct caller, so frame 2 is the method
                ' one level above that caller; the line number is 0 when no debug symbols are
                ' available.
                frame = st.GetFrame(2)
                writestring = (Now.ToString("HH:mm:ss") & " : Method Name: " & frame.GetMethod.Name & ", Line Number: " & frame.GetFileLineNumber & ". " & spacer & msg)
            Else
                writestring = (Now.ToString("HH:mm:ss") & " : ~ " & spacer & msg)
            End If

            ' Each call opens, appends and closes the file, so no handle stays open between calls.
            _writer = File.AppendText(v_TraceFile)
            _writer.WriteLine(writestring)
            CloseWriter(_writer)

            If v_AddToGeneric Then
                text = (Now.ToString("HH:mm:ss") & " ~ " & spacer & msg)
                _writer = File.AppendText(v_InfoFile)
                _writer.WriteLine(text)
                CloseWriter(_writer)
            End If

        Catch ex As IOException

        End Try

    End Sub


End Class
