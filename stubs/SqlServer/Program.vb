' Stand-in for Microsoft SQL Server. Listens on 127.0.0.1 at the given port and speaks the part
' of TDS 7.4 that System.Data.SqlClient uses; every statement is handed on to SQLite, one
' database file per database name in the data folder.
'
' Usage: mono SqlServer.exe <port> <data folder> [<database>=<script.sql> ...]
' Each script is run into its database before the server listens; its batches are separated by
' lines that hold only GO.
Imports System.IO
Imports System.Net
Imports System.Net.Sockets
Imports System.Text.RegularExpressions
Imports System.Threading

Module Program

    Function Main(ByVal args() As String) As Integer
        If args.Length < 2 Then
            Console.Error.WriteLine("usage: SqlServer.exe <port> <data folder> [<database>=<script.sql> ...]")
            Return 2
        End If
        Dim port As Integer = CInt(args(0))
        Dim dataFolder As String = Path.GetFullPath(args(1))
        Directory.CreateDirectory(dataFolder)

        For Each arg As String In args.Skip(2)
            Dim parts() As String = arg.Split(New Char() {"="c}, 2)
            Dim session As New TdsSession(Nothing, dataFolder)
            session.UseDatabase(parts(0))
            Dim script As String = File.ReadAllText(parts(1))
            For Each batch As String In Regex.Split(script, "^\s*GO\s*$", RegexOptions.Multiline Or RegexOptions.IgnoreCase)
                If batch.Trim() <> "" Then
                    session.Execute(batch, Nothing)
                End If
            Next
            session.Close()
        Next

        Dim listener As New TcpListener(IPAddress.Loopback, port)
        listener.Start()
        Console.WriteLine("SQL Server stand-in listening on 127.0.0.1:" & port & ", data in " & dataFolder)
        Do
            Dim client As TcpClient = listener.AcceptTcpClient()
            Dim worker As New Thread(Sub() Call New TdsSession(client, dataFolder).Run())
            worker.IsBackground = True
            worker.Start()
        Loop
    End Function

End Module
