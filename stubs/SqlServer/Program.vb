' Stands in for Microsoft SQL Server (the service the program reaches at Data Source=host,port).
' Usage: SqlServer [--port 1433] [--data DIR] [--init script.sql]
'   --port  TCP port on 127.0.0.1 (default 1433)
'   --data  data folder: the catalog and every database's SQLite file (default ./sqldata)
'   --init  a T-SQL script (batches separated by GO lines) run once, when the data folder is new
Imports System.Net
Imports System.Net.Sockets
Imports System.Text.RegularExpressions

Module Program
    Function Main(args As String()) As Integer
        Dim port = 1433
        Dim data = "sqldata"
        Dim init As String = Nothing
        Dim i = 0
        While i < args.Length
            Select Case args(i).ToLowerInvariant()
                Case "--port" : i += 1 : port = CInt(args(i))
                Case "--data" : i += 1 : data = args(i)
                Case "--init" : i += 1 : init = args(i)
                Case Else
                    If IsNumeric(args(i)) Then port = CInt(args(i)) Else data = args(i)
            End Select
            i += 1
        End While
        Dim engine As New Engine(data)
        If init IsNot Nothing AndAlso engine.IsNew Then
            If Not RunScript(engine, init) Then Return 1
        End If
        Dim listener As New TcpListener(IPAddress.Loopback, port)
        listener.Start()
        Console.WriteLine("SQL Server stand-in listening on 127.0.0.1:" & CType(listener.LocalEndpoint, IPEndPoint).Port & ", data in " & engine.DataDir)
        Console.Out.Flush()
        Do
            Dim c = listener.AcceptTcpClient()
            c.NoDelay = True
            Dim s As New Session(c, engine)
            Dim t As New Threading.Thread(AddressOf s.Run) With {.IsBackground = True}
            t.Start()
        Loop
    End Function

    ''' <summary>Runs a script as sqlcmd would: batch by batch at GO lines, starting in master.</summary>
    Function RunScript(engine As Engine, file As String) As Boolean
        Dim ctx As New SqlContext(engine)
        ctx.Use("master")
        Dim batches = Regex.Split(IO.File.ReadAllText(file), "^\s*GO\s*$", RegexOptions.Multiline Or RegexOptions.IgnoreCase)
        Dim ok = True
        For Each b In batches
            If b.Trim() = "" Then Continue For
            Dim r = ctx.ExecuteBatch(b, Nothing)
            If r.Err IsNot Nothing Then
                Console.Error.WriteLine("Msg " & r.Err.Number & ": " & r.Err.Message & vbLf & "in batch:" & vbLf & b.Trim())
                ok = False
                Exit For
            End If
        Next
        ctx.Close()
        Console.WriteLine("script " & file & If(ok, " loaded", " failed"))
        Return ok
    End Function
End Module
