' Stand-in for Microsoft SQL Server: one client connection. Reads TDS 7.4 messages (PRELOGIN,
' LOGIN7, SQL batch, RPC sp_executesql, attention), runs each statement in SQLite and answers
' with TDS tokens (LOGINACK, ENVCHANGE, COLMETADATA, ROW, DONE, ERROR).
Imports System.Collections.Generic
Imports System.Globalization
Imports System.IO
Imports System.Net.Sockets
Imports System.Text
Imports System.Text.RegularExpressions
Imports Mono.Data.Sqlite

Public Class TdsSession

    ' Message types
    Private Const SqlBatch As Byte = &H1
    Private Const Rpc As Byte = &H3
    Private Const TabularResult As Byte = &H4
    Private Const Attention As Byte = &H6
    Private Const Login7 As Byte = &H10
    Private Const Prelogin As Byte = &H12
    ' Column and parameter types
    Private Const IntN As Byte = &H26
    Private Const BitN As Byte = &H68
    Private Const FltN As Byte = &H6D
    Private Const DateTimeN As Byte = &H6F
    Private Const NVarChar As Byte = &HE7
    ' DONE status bits
    Private Const DoneMore As UShort = &H1
    Private Const DoneError As UShort = &H2
    Private Const DoneCount As UShort = &H10
    Private Const DoneAttention As UShort = &H20
    Private Const PacketSize As Integer = 4096

    ' Latin1_General_CI_AS, code page 1252
    Private Shared ReadOnly Collation() As Byte = {&H9, &H4, &HD0, &H0, &H34}

    Private ReadOnly m_client As TcpClient
    Private ReadOnly m_dataFolder As String
    Private m_stream As NetworkStream
    Private m_db As SqliteConnection
    Private m_database As String

    Friend Class ResultSet
        Public Names As New List(Of String)
        Public DeclaredTypes As New List(Of String)
        Public Rows As New List(Of Object())
    End Class

    Public Sub New(ByVal client As TcpClient, ByVal dataFolder As String)
        m_client = client
        m_dataFolder = dataFolder
    End Sub

    Public Sub UseDatabase(ByVal name As String)
        If name = "" Then name = "master"
        Close()
        m_database = name
        ' SQLite creates the file when it is missing, so any database name opens, whereas SQL
        ' Server refuses a database that does not exist.
        m_db = New SqliteConnection("Data Source=" & Path.Combine(m_dataFolder, Path.GetFileName(name) & ".db"))
        m_db.Open()
        Using pragma As SqliteCommand = m_db.CreateCommand()
            pragma.CommandText = "PRAGMA busy_timeout = 10000"
            pragma.ExecuteNonQuery()
        End Using
    End Sub

    Public Sub Close()
        If m_db IsNot Nothing Then m_db.Dispose()
        m_db = Nothing
    End Sub

    Public Sub Run()
        Try
            m_stream = m_client.GetStream()
            Do
                Dim type As Byte
                Dim payload() As Byte = ReadMessage(type)
                If payload Is Nothing Then Exit Do
                ' Any other message type is read and dropped without a reply, whereas SQL Server
                ' answers every request it receives, so a client waiting for that reply gets none.
                Select Case type
                    Case Prelogin
                        SendPrelogin()
                    Case Login7
                        Login(payload)
                    Case SqlBatch
                        Dim pos As Integer = BitConverter.ToInt32(payload, 0)
                        Answer(Encoding.Unicode.GetString(payload, pos, payload.Length - pos), Nothing, False)
                    Case Rpc
                        RemoteCall(payload)
                    Case Attention
                        ' Each statement runs to completion before the next message is read, so an
                        ' attention cannot cancel anything here; it only gets its acknowledging
                        ' DONE, whereas SQL Server first stops the running request.
                        Send(Done(&HFD, DoneAttention, 0, 0))
                End Select
            Loop
        Catch ex As Exception
            Console.Error.WriteLine("Connection closed: " & ex.Message)
        Finally
            Close()
            m_client.Close()
        End Try
    End Sub

    ' ---- Packets ----

    Private Function ReadMessage(ByRef type As Byte) As Byte()
        Dim message As New MemoryStream
        Dim header(7) As Byte
        Do
            If Not ReadExactly(header) Then Return Nothing
            type = header(0)
            Dim body(((CInt(header(2)) << 8) Or header(3)) - 9) As Byte
            If Not ReadExactly(body) Then Return Nothing
            message.Write(body, 0, body.Length)
        Loop Until (header(1) And 1) = 1
        Return message.ToArray()
    End Function

    Private Function ReadExactly(ByVal buffer() As Byte) As Boolean
        Dim done As Integer = 0
        Do While done < buffer.Length
            Dim n As Integer = m_stream.Read(buffer, done, buffer.Length - done)
            If n <= 0 Then Return False
            done += n
        Loop
        Return True
    End Function

    Private Sub Send(ByVal payload() As Byte)
        Dim offset As Integer = 0
        Dim packetId As Byte = 1
        Do
            Dim size As Integer = Math.Min(PacketSize - 8, payload.Length - offset)
            Dim last As Boolean = offset + size = payload.Length
            Dim length As Integer = size + 8
            Dim header() As Byte = {TabularResult, CByte(If(last, 1, 0)), CByte(length >> 8), CByte(length And &HFF), 0, 0, packetId, 0}
            m_stream.Write(header, 0, 8)
            m_stream.Write(payload, offset, size)
            offset += size
            packetId = CByte((packetId + 1) And &HFF)
            If last Then Exit Do
        Loop
        m_stream.Flush()
    End Sub

    ' ---- Login ----

    Private Sub SendPrelogin()
        ' VERSION, ENCRYPTION (not supported), INSTOPT, THREADID, MARS (off)
        Dim options()() As Byte = {New Byte() {12, 0, 7, &HD0, 0, 0}, New Byte() {2}, New Byte() {0}, New Byte() {}, New Byte() {0}}
        Dim table As New MemoryStream
        Dim data As New MemoryStream
        Dim offset As Integer = options.Length * 5 + 1
        For token As Integer = 0 To options.Length - 1
            table.Write(New Byte() {CByte(token), CByte(offset >> 8), CByte(offset And &HFF), 0, CByte(options(token).Length)}, 0, 5)
            data.Write(options(token), 0, options(token).Length)
            offset += options(token).Length
        Next
        table.WriteByte(&HFF)
        data.WriteTo(table)
        Send(table.ToArray())
    End Sub

    Private Sub Login(ByVal payload() As Byte)
        ' The database name's offset and length (in characters) sit at bytes 68 and 70.
        Dim offset As Integer = BitConverter.ToUInt16(payload, 68)
        Dim length As Integer = BitConverter.ToUInt16(payload, 70)
        ' The login's user name and password are never read, so every login succeeds once the
        ' database opens, whereas SQL Server checks them.
        Dim database As String = Encoding.Unicode.GetString(payload, offset, length * 2)
        Dim tokens As New BinaryWriter(New MemoryStream)
        Try
            UseDatabase(database)
        Catch ex As Exception
            WriteError(tokens, 4060, "Cannot open database """ & database & """. " & ex.Message)
            tokens.Write(Done(&HFD, DoneError, 0, 0))
            Send(CType(tokens.BaseStream, MemoryStream).ToArray())
            Return
        End Try
        WriteEnvChange(tokens, 1, BVarChar(m_database), BVarChar("master"))
        WriteEnvChange(tokens, 7, New Byte() {5}.Concat(Collation).ToArray(), New Byte() {0})
        ' The packet size is fixed at 4096 whatever size the client asked for in LOGIN7, whereas
        ' SQL Server takes the size the client requests.
        WriteEnvChange(tokens, 4, BVarChar(CStr(PacketSize)), BVarChar(CStr(PacketSize)))
        Dim ack As New MemoryStream
        ack.Write(New Byte() {1, &H74, 0, 0, &H4}, 0, 5)
        Dim name() As Byte = BVarChar("Microsoft SQL Server")
        ack.Write(name, 0, name.Length)
        ack.Write(New Byte() {12, 0, 7, &HD0}, 0, 4)
        tokens.Write(CByte(&HAD))
        tokens.Write(CUShort(ack.Length))
        tokens.Write(ack.ToArray())
        tokens.Write(Done(&HFD, 0, 0, 0))
        Send(CType(tokens.BaseStream, MemoryStream).ToArray())
    End Sub

    Private Sub WriteEnvChange(ByVal w As BinaryWriter, ByVal type As Byte, ByVal newValue() As Byte, ByVal oldValue() As Byte)
        w.Write(CByte(&HE3))
        w.Write(CUShort(1 + newValue.Length + oldValue.Length))
        w.Write(type)
        w.Write(newValue)
        w.Write(oldValue)
    End Sub

    Private Shared Function BVarChar(ByVal text As String) As Byte()
        Return New Byte() {CByte(text.Length)}.Concat(Encoding.Unicode.GetBytes(text)).ToArray()
    End Function

    ' ---- Requests ----

    Private Sub RemoteCall(ByVal payload() As Byte)
        Dim r As New BinaryReader(New MemoryStream(payload))
        r.BaseStream.Position = r.ReadInt32()
        Dim nameLength As UShort = r.ReadUInt16()
        Dim procName As String
        If nameLength = &HFFFF Then
            procName = If(r.ReadUInt16() = 10, "sp_executesql", "#")
        Else
            procName = Encoding.Unicode.GetString(r.ReadBytes(nameLength * 2))
        End If
        r.ReadUInt16()
        Dim values As New List(Of Object)
        Dim parameters As New List(Of SqliteParameter)
        Do While r.BaseStream.Position < r.BaseStream.Length
            Dim name As String = Encoding.Unicode.GetString(r.ReadBytes(r.ReadByte() * 2))
            r.ReadByte()
            Dim value As Object = ReadValue(r)
            values.Add(value)
            ' The first two values, the statement text and its parameter declaration list, are not
            ' passed to SQLite. The status byte read just above is ignored, so an output parameter
            ' never gets a value back as it would from SQL Server.
            If values.Count > 2 Then parameters.Add(New SqliteParameter(name, value))
        Loop
        If Not String.Equals(procName, "sp_executesql", StringComparison.OrdinalIgnoreCase) Then
            Dim tokens As New BinaryWriter(New MemoryStream)
            WriteError(tokens, 2812, "Could not find stored procedure '" & procName & "'.")
            tokens.Write(Done(&HFE, DoneError, 0, 0))
            Send(CType(tokens.BaseStream, MemoryStream).ToArray())
            Return
        End If
        Answer(CStr(values(0)), parameters, True)
    End Sub

    ''' <summary>Reads one parameter's TYPE_INFO and value.</summary>
    Private Shared Function ReadValue(ByVal r As BinaryReader) As Object
        Dim type As Byte = r.ReadByte()
        Select Case type
            Case IntN, BitN, FltN, DateTimeN
                r.ReadByte()
                Dim data() As Byte = r.ReadBytes(r.ReadByte())
                If data.Length = 0 Then Return DBNull.Value
                Select Case type
                    Case BitN
                        Return data(0) <> 0
                    Case FltN
                        Return If(data.Length = 4, CDbl(BitConverter.ToSingle(data, 0)), BitConverter.ToDouble(data, 0))
                    Case DateTimeN
                        If data.Length = 4 Then
                            Return New DateTime(1900, 1, 1).AddDays(BitConverter.ToUInt16(data, 0)).AddMinutes(BitConverter.ToUInt16(data, 2))
                        End If
                        Return New DateTime(1900, 1, 1).AddDays(BitConverter.ToInt32(data, 0)).AddMilliseconds(BitConverter.ToUInt32(data, 4) * 10.0 / 3)
                    Case Else
                        Select Case data.Length
                            Case 1 : Return CLng(data(0))
                            Case 2 : Return CLng(BitConverter.ToInt16(data, 0))
                            Case 4 : Return CLng(BitConverter.ToInt32(data, 0))
                            Case Else : Return BitConverter.ToInt64(data, 0)
                        End Select
                End Select
            Case &HA7, &HAF, NVarChar, &HEF
                Dim maxLength As UShort = r.ReadUInt16()
                r.ReadBytes(5)
                Dim data() As Byte
                If maxLength = &HFFFF Then
                    data = ReadPartlyLengthPrefixed(r)
                Else
                    Dim length As UShort = r.ReadUInt16()
                    data = If(length = &HFFFF, Nothing, r.ReadBytes(length))
                End If
                If data Is Nothing Then Return DBNull.Value
                Return If(type = NVarChar OrElse type = &HEF, Encoding.Unicode, Encoding.GetEncoding(1252)).GetString(data)
            Case &H23, &H63
                r.ReadInt32()
                r.ReadBytes(5)
                Dim length As Integer = r.ReadInt32()
                If length = -1 Then Return DBNull.Value
                Return If(type = &H63, Encoding.Unicode, Encoding.GetEncoding(1252)).GetString(r.ReadBytes(length))
            ' This exception is not caught in RemoteCall, so it reaches Run and closes the whole
            ' connection, whereas SQL Server accepts parameter types such as decimal or binary.
            Case Else
                Throw New NotSupportedException("Parameter type 0x" & type.ToString("X2") & " is not supported.")
        End Select
    End Function

    Private Shared Function ReadPartlyLengthPrefixed(ByVal r As BinaryReader) As Byte()
        If r.ReadUInt64() = &HFFFFFFFFFFFFFFFFUL Then Return Nothing
        Dim data As New MemoryStream
        Do
            Dim chunk As Integer = r.ReadInt32()
            If chunk = 0 Then Return data.ToArray()
            data.Write(r.ReadBytes(chunk), 0, chunk)
        Loop
    End Function

    ''' <summary>Runs the statements and sends their results, or the error, to the client.</summary>
    Private Sub Answer(ByVal sql As String, ByVal parameters As List(Of SqliteParameter), ByVal isRpc As Boolean)
        Dim tokens As New BinaryWriter(New MemoryStream)
        Dim doneToken As Byte = If(isRpc, CByte(&HFF), CByte(&HFD))
        Dim more As UShort = If(isRpc, DoneMore, 0US)
        Try
            Dim affected As Integer
            Dim results As List(Of ResultSet) = Execute(sql, parameters, affected)
            For i As Integer = 0 To results.Count - 1
                WriteResultSet(tokens, results(i))
                tokens.Write(Done(doneToken, DoneCount Or If(i < results.Count - 1, DoneMore, more), &HC1, results(i).Rows.Count))
            Next
            If results.Count = 0 Then
                tokens.Write(Done(doneToken, DoneCount Or more, &HC5, Math.Max(affected, 0)))
            End If
            If isRpc Then
                tokens.Write(CByte(&H79))
                tokens.Write(0)
                tokens.Write(Done(&HFE, 0, 0, 0))
            End If
        Catch ex As Exception
            tokens = New BinaryWriter(New MemoryStream)
            ' Every failure is reported as error 50000 with SQLite's own message, instead of the
            ' number and text SQL Server would give for that error.
            WriteError(tokens, 50000, ex.Message)
            tokens.Write(Done(If(isRpc, CByte(&HFE), CByte(&HFD)), DoneError, 0, 0))
        End Try
        Send(CType(tokens.BaseStream, MemoryStream).ToArray())
    End Sub

    ''' <summary>
    ''' Runs the statements in SQLite. SQL Server lets a simple view be updated; SQLite does not,
    ''' so an UPDATE of a view is passed on to the table that the view selects from.
    ''' </summary>
    Friend Function Execute(ByVal sql As String, ByVal parameters As List(Of SqliteParameter), Optional ByRef affected As Integer = 0) As List(Of ResultSet)
        Dim results As New List(Of ResultSet)
        Dim target As Match = Regex.Match(sql, "^\s*UPDATE\s+\[?(\w+)\]?", RegexOptions.IgnoreCase)
        If target.Success Then
            Using lookup As SqliteCommand = m_db.CreateCommand()
                lookup.CommandText = "SELECT sql FROM sqlite_master WHERE type = 'view' AND name = @name COLLATE NOCASE"
                lookup.Parameters.Add(New SqliteParameter("@name", target.Groups(1).Value))
                Dim viewSql As Object = lookup.ExecuteScalar()
                If viewSql IsNot Nothing Then
                    Dim baseTable As String = Regex.Match(CStr(viewSql), "\bFROM\s+\[?(\w+)\]?", RegexOptions.IgnoreCase).Groups(1).Value
                    sql = sql.Substring(0, target.Groups(1).Index) & baseTable & sql.Substring(target.Groups(1).Index + target.Groups(1).Length)
                End If
            End Using
        End If
        Using command As SqliteCommand = m_db.CreateCommand()
            command.CommandText = sql
            If parameters IsNot Nothing Then
                For Each p As SqliteParameter In parameters
                    command.Parameters.Add(p)
                Next
            End If
            Using reader As SqliteDataReader = command.ExecuteReader()
                Do
                    If reader.FieldCount > 0 Then
                        Dim rs As New ResultSet
                        For i As Integer = 0 To reader.FieldCount - 1
                            rs.Names.Add(reader.GetName(i))
                            rs.DeclaredTypes.Add(reader.GetDataTypeName(i).ToUpperInvariant())
                        Next
                        Do While reader.Read()
                            Dim row(reader.FieldCount - 1) As Object
                            For i As Integer = 0 To row.Length - 1
                                row(i) = ReadColumn(reader, i)
                            Next
                            rs.Rows.Add(row)
                        Loop
                        results.Add(rs)
                    End If
                Loop While reader.NextResult()
                affected = reader.RecordsAffected
            End Using
        End Using
        Return results
    End Function

    Private Shared Function ReadColumn(ByVal reader As SqliteDataReader, ByVal i As Integer) As Object
        If reader.IsDBNull(i) Then Return Nothing
        Try
            Return reader.GetValue(i)
        Catch ex As FormatException
            ' Text in a DATETIME column that is not in ISO form
            Return reader.GetString(i)
        End Try
    End Function

    ' ---- Result tokens ----

    Private Shared Function TypeOfColumn(ByVal rs As ResultSet, ByVal col As Integer) As Byte
        Dim declared As String = rs.DeclaredTypes(col)
        If declared = "" Then
            Dim sample As Object = rs.Rows.Select(Function(row) row(col)).FirstOrDefault(Function(v) v IsNot Nothing)
            If TypeOf sample Is Long OrElse TypeOf sample Is Integer Then Return IntN
            If TypeOf sample Is Double Then Return FltN
            Return NVarChar
        End If
        If declared.StartsWith("BIT") Then Return BitN
        If declared.Contains("INT") Then Return IntN
        If declared.Contains("DATE") OrElse declared.Contains("TIME") Then Return DateTimeN
        If declared.Contains("FLOA") OrElse declared.Contains("REAL") OrElse declared.Contains("DOUB") Then Return FltN
        ' A declared type that matches none of the tests above, such as DECIMAL or VARCHAR, is
        ' sent as NVARCHAR text, so the client reads strings where SQL Server would send the
        ' declared type.
        Return NVarChar
    End Function

    Private Shared Sub WriteResultSet(ByVal w As BinaryWriter, ByVal rs As ResultSet)
        Dim types(rs.Names.Count - 1) As Byte
        Dim lengths(rs.Names.Count - 1) As Byte
        w.Write(CByte(&H81))
        w.Write(CUShort(types.Length))
        For col As Integer = 0 To types.Length - 1
            types(col) = TypeOfColumn(rs, col)
            w.Write(0UI)
            w.Write(CUShort(1))
            w.Write(types(col))
            Select Case types(col)
                Case IntN
                    lengths(col) = CByte(If(rs.DeclaredTypes(col).Contains("BIGINT"), 8, 4))
                Case FltN, DateTimeN
                    lengths(col) = 8
                Case BitN
                    lengths(col) = 1
            End Select
            If types(col) = NVarChar Then
                w.Write(CUShort(8000))
                w.Write(Collation)
            Else
                w.Write(lengths(col))
            End If
            w.Write(BVarChar(rs.Names(col)))
        Next
        For Each row As Object() In rs.Rows
            w.Write(CByte(&HD1))
            For col As Integer = 0 To types.Length - 1
                WriteColumnValue(w, types(col), lengths(col), row(col))
            Next
        Next
    End Sub

    Private Shared Sub WriteColumnValue(ByVal w As BinaryWriter, ByVal type As Byte, ByVal length As Byte, ByVal value As Object)
        Select Case type
            Case IntN, BitN, FltN
                Dim number As Double
                If value Is Nothing OrElse Not Double.TryParse(Convert.ToString(If(TypeOf value Is Boolean, CInt(value) And 1, value), CultureInfo.InvariantCulture), NumberStyles.Float, CultureInfo.InvariantCulture, number) Then
                    w.Write(CByte(0))
                ElseIf length = 4 Then
                    w.Write(length)
                    w.Write(CInt(number))
                ElseIf type = IntN Then
                    w.Write(length)
                    w.Write(CLng(number))
                ElseIf type = BitN Then
                    w.Write(CByte(1))
                    w.Write(CByte(If(number <> 0, 1, 0)))
                Else
                    w.Write(CByte(8))
                    w.Write(number)
                End If
            Case DateTimeN
                Dim moment As DateTime
                If TypeOf value Is DateTime Then
                    moment = CDate(value)
                ElseIf value Is Nothing OrElse Not (DateTime.TryParse(CStr(value), CultureInfo.InvariantCulture, DateTimeStyles.None, moment) OrElse DateTime.TryParse(CStr(value), moment)) Then
                    w.Write(CByte(0))
                    Return
                End If
                Dim since As TimeSpan = moment - New DateTime(1900, 1, 1)
                w.Write(CByte(8))
                w.Write(CInt(Math.Floor(since.TotalDays)))
                w.Write(CUInt(Math.Round(moment.TimeOfDay.TotalMilliseconds * 3 / 10)))
            Case Else
                If value Is Nothing Then
                    w.Write(&HFFFFUS)
                Else
                    Dim text() As Byte = Encoding.Unicode.GetBytes(If(TypeOf value Is DateTime, CDate(value).ToString("yyyy-MM-dd HH:mm:ss"), Convert.ToString(value, CultureInfo.InvariantCulture)))
                    w.Write(CUShort(text.Length))
                    w.Write(text)
                End If
        End Select
    End Sub

    Private Shared Function Done(ByVal token As Byte, ByVal status As UShort, ByVal command As UShort, ByVal count As Long) As Byte()
        Dim data As New MemoryStream
        Dim w As New BinaryWriter(data)
        w.Write(token)
        w.Write(status)
        w.Write(command)
        w.Write(count)
        Return data.ToArray()
    End Function

    Private Sub WriteError(ByVal w As BinaryWriter, ByVal number As Integer, ByVal message As String)
        Dim body As New MemoryStream
        Dim b As New BinaryWriter(body)
        b.Write(number)
        b.Write(CByte(1))
        b.Write(CByte(16))
        b.Write(CUShort(message.Length))
        b.Write(Encoding.Unicode.GetBytes(message))
        b.Write(BVarChar("SQLSTANDIN"))
        b.Write(CByte(0))
        b.Write(1)
        w.Write(CByte(&HAA))
        w.Write(CUShort(body.Length))
        w.Write(body.ToArray())
    End Sub

End Class
