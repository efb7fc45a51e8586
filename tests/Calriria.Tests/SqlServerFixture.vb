Imports System.IO
Imports System.Net
Imports System.Net.Sockets

' The tests share one static connection string (PublicVariabili.Connessione), so they run one at a time.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Starts the SQL Server stand-in (stubs/SqlServer) on a free 127.0.0.1 port with a new data folder,
''' which loads the data layer's schema script DbBookRev.sql on its first start, and stops it at the end.
''' </summary>
Public Class SqlServerFixture
    Implements IDisposable

    Public ReadOnly Port As Integer
    Public ReadOnly DataDir As String
    Private ReadOnly _proc As Process

    Public Sub New()
        Dim root = AppDomain.CurrentDomain.BaseDirectory
        While Not File.Exists(Path.Combine(root, "Calriria.slnx"))
            root = Path.GetDirectoryName(root.TrimEnd(Path.DirectorySeparatorChar))
        End While
        Dim l As New TcpListener(IPAddress.Loopback, 0)
        l.Start()
        Port = CType(l.LocalEndpoint, IPEndPoint).Port
        l.Stop()
        DataDir = Path.Combine(Path.GetTempPath(), "sqlstandin-" & Guid.NewGuid().ToString("N"))
        Dim psi As New ProcessStartInfo("dotnet")
        psi.Arguments = """" & Path.Combine(root, "stubs", "SqlServer", "bin", "Debug", "SqlServer.dll") & """ --port " & Port &
                        " --data """ & DataDir & """ --init """ & Path.Combine(root, "dbutility.CalriRia.Database", "sql", "DbBookRev.sql") & """"
        psi.UseShellExecute = False
        psi.RedirectStandardOutput = True
        psi.RedirectStandardError = True
        _proc = Process.Start(psi)
        Do
            Dim line = _proc.StandardOutput.ReadLine()
            If line Is Nothing Then Throw New InvalidOperationException("SQL Server stand-in did not start: " & _proc.StandardError.ReadToEnd())
            If line.Contains("listening") Then Exit Do
        Loop
    End Sub

    Public Function ConnectionString(Optional database As String = "DbBookRev") As String
        Return "Data Source=127.0.0.1," & Port & ";Initial Catalog=" & database & ";User Id=sa;Password=sa;"
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        Try
            If Not _proc.HasExited Then _proc.Kill()
            _proc.WaitForExit(5000)
        Catch
        End Try
        Try
            Directory.Delete(DataDir, True)
        Catch
        End Try
    End Sub
End Class

<CollectionDefinition("SqlServer")>
Public Class SqlServerCollection
    Implements ICollectionFixture(Of SqlServerFixture)
End Class

''' <summary>Points the data layer at the stand-in for one test, and back to nothing after it.</summary>
Public MustInherit Class DbTestBase
    Implements IDisposable

    Protected ReadOnly Server As SqlServerFixture

    Protected Sub New(server As SqlServerFixture)
        Me.Server = server
        UsaDatabase(server.ConnectionString())
    End Sub

    ' The data layer's connection string is a Friend module of the data layer, so it is set through reflection.
    Protected Shared Sub UsaDatabase(connectionString As String)
        Dim m = GetType(dbutility.CalriRia.Database.Query.Connessione).Assembly.GetType("dbutility.PublicVariabili.Connessione")
        m.GetField("VarConnectionString").SetValue(Nothing, connectionString)
    End Sub

    ''' <summary>Runs a statement on the test database, its values as parameters @p0, @p1 …</summary>
    Protected Sub Esegui(sql As String, ParamArray valori As Object())
        Using cn As New SqlClient.SqlConnection(Server.ConnectionString()), cmd As New SqlClient.SqlCommand(sql, cn)
            For i = 0 To valori.Length - 1
                cmd.Parameters.AddWithValue("@p" & i, valori(i))
            Next
            cn.Open()
            cmd.ExecuteNonQuery()
        End Using
    End Sub

    ''' <summary>Runs azione while a column of a table is missing, so that a write to that table fails; the column
    ''' (of type tipo) is added back afterwards.</summary>
    Protected Sub SenzaColonna(tabella As String, colonna As String, tipo As String, azione As Action)
        Esegui("ALTER TABLE " & tabella & " DROP COLUMN " & colonna)
        Try
            azione()
        Finally
            Esegui("ALTER TABLE " & tabella & " ADD " & colonna & " " & tipo)
        End Try
    End Sub

    ''' <summary>The first column of the first row of a query on the test database (a count, mostly).</summary>
    Protected Function Conta(sql As String, ParamArray valori As Object()) As Integer
        Using cn As New SqlClient.SqlConnection(Server.ConnectionString()), cmd As New SqlClient.SqlCommand(sql, cn)
            For i = 0 To valori.Length - 1
                cmd.Parameters.AddWithValue("@p" & i, valori(i))
            Next
            cn.Open()
            Return CInt(cmd.ExecuteScalar())
        End Using
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        UsaDatabase("")
    End Sub
End Class
