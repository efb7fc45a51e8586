' Stands in for SQL Server's database engine: databases (one SQLite file each, through Microsoft.Data.Sqlite),
' batches of T-SQL statements, BACKUP/RESTORE, DBCC CHECKIDENT, user functions and procedures.
Imports System.Globalization
Imports System.Text.RegularExpressions
Imports Microsoft.Data.Sqlite

Public Class StmtResult
    Public Cols As List(Of ColumnInfo)
    Public Rows As New List(Of Object())
    Public Count As Long = -1
    Public Infos As New List(Of String)
End Class

Public Class BatchResult
    Public Results As New List(Of StmtResult)
    Public Err As TSqlError
End Class

Public Class UserObject
    Public Name As String
    Public Type As String      ' FN or P
    Public Params As New List(Of String)
    Public Body As String
End Class

''' <summary>The server: its data folder, the catalog of databases and where their files are.</summary>
Public Class Engine
    Public ReadOnly DataDir As String
    Public Const WinData As String = "C:\Program Files\Microsoft SQL Server\MSSQL.1\MSSQL\DATA"
    Public Const WinBackup As String = "C:\Program Files\Microsoft SQL Server\MSSQL.1\MSSQL\Backup"
    Public Const ServerName As String = "SQLSTANDIN"
    Private ReadOnly _dbs As New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase)
    Private ReadOnly _lock As New Object
    Public ReadOnly IsNew As Boolean

    Public Sub New(dataDir As String)
        Me.DataDir = Path.GetFullPath(dataDir)
        Directory.CreateDirectory(Me.DataDir)
        Dim cat = CatalogFile()
        IsNew = Not File.Exists(cat)
        If Not IsNew Then
            For Each line In File.ReadAllLines(cat)
                Dim p = line.Split(ChrW(9))
                If p.Length = 2 Then _dbs(p(0)) = p(1)
            Next
        End If
        If Not _dbs.ContainsKey("master") Then CreateDatabase("master")
    End Sub

    Private Function CatalogFile() As String
        Return Path.Combine(DataDir, "catalog.txt")
    End Function

    Private Sub SaveCatalog()
        File.WriteAllLines(CatalogFile(), _dbs.Select(Function(kv) kv.Key & ChrW(9) & kv.Value))
    End Sub

    ''' <summary>A Windows path of the statements → a file under the data folder (C:\a\b → DATA/disk/C/a/b).
    ''' A bare file name lands in the default backup folder.</summary>
    Public Function MapPath(win As String) As String
        win = win.Trim()
        If win.StartsWith("\\") Then
            win = "UNC\" & win.Substring(2)
        ElseIf win.Length >= 2 AndAlso win(1) = ":"c Then
            win = win(0).ToString().ToUpperInvariant() & win.Substring(2)
        ElseIf win.StartsWith("/") Then
            Return win
        Else
            Return MapPath(WinBackup & "\" & win)
        End If
        Dim parts = win.Split("\"c, StringSplitOptions.RemoveEmptyEntries)
        Return Path.Combine({DataDir, "disk"}.Concat(parts).ToArray())
    End Function

    Public Function Exists(name As String) As Boolean
        SyncLock _lock
            Return _dbs.ContainsKey(name)
        End SyncLock
    End Function

    Public Function DbFile(name As String) As String
        SyncLock _lock
            Dim w As String = Nothing
            If Not _dbs.TryGetValue(name, w) Then Return Nothing
            Return MapPath(w)
        End SyncLock
    End Function

    Public Function ProperName(name As String) As String
        SyncLock _lock
            Return _dbs.Keys.FirstOrDefault(Function(k) k.Equals(name, StringComparison.OrdinalIgnoreCase))
        End SyncLock
    End Function

    Public Shared Function Open(file As String, Optional ro As Boolean = False) As SqliteConnection
        Dim c As New SqliteConnection("Data Source=" & file & ";Default Timeout=60;Pooling=False" & If(ro, ";Mode=ReadOnly", ""))
        c.Open()
        RegisterFunctions(c)
        Return c
    End Function

    Public Sub CreateDatabase(name As String)
        SyncLock _lock
            If _dbs.ContainsKey(name) Then Throw New TSqlError(1801, "Database '" & name & "' already exists. Choose a different database name.")
            ' The stub always puts new data and log files under the fixed WinData folder, whereas
            ' SQL Server uses the instance's configured default data and log directories; naming
            ' the log file's logical name name_log matches SQL Server's default.
            Dim mdf = WinData & "\" & name & ".mdf"
            Dim f = MapPath(mdf)
            Directory.CreateDirectory(Path.GetDirectoryName(f))
            If File.Exists(f) Then File.Delete(f)
            Using c = Open(f)
                Using cmd = c.CreateCommand()
                    cmd.CommandText = "CREATE TABLE __tsql_files (LogicalName TEXT, PhysicalName TEXT, Type TEXT);" &
                        "CREATE TABLE __tsql_objects (Name TEXT PRIMARY KEY COLLATE NOCASE, Type TEXT, Params TEXT, Body TEXT);" &
                        "INSERT INTO __tsql_files VALUES ($n, $d, 'D'), ($n || '_log', $l, 'L');"
                    cmd.Parameters.AddWithValue("$n", name)
                    cmd.Parameters.AddWithValue("$d", mdf)
                    cmd.Parameters.AddWithValue("$l", WinData & "\" & name & "_log.ldf")
                    cmd.ExecuteNonQuery()
                End Using
            End Using
            _dbs(name) = mdf
            SaveCatalog()
        End SyncLock
    End Sub

    Public Sub DropDatabase(name As String)
        SyncLock _lock
            If Not _dbs.ContainsKey(name) Then Throw New TSqlError(3701, "Cannot drop the database '" & name & "', because it does not exist or you do not have permission.")
            Dim f = MapPath(_dbs(name))
            _dbs.Remove(name)
            SaveCatalog()
            SqliteConnection.ClearAllPools()
            If File.Exists(f) Then File.Delete(f)
        End SyncLock
    End Sub

    ''' <summary>BACKUP DATABASE … TO DISK: a copy of the database file, taken through SQLite's online backup.</summary>
    Public Sub Backup(name As String, winPath As String)
        Dim src = DbFile(name)
        If src Is Nothing Then Throw New TSqlError(911, "Database '" & name & "' does not exist. Make sure that the name is entered correctly.")
        Dim dest = MapPath(winPath)
        Directory.CreateDirectory(Path.GetDirectoryName(dest))
        If File.Exists(dest) Then File.Delete(dest)
        ' The backup here is a plain SQLite copy of the database file, which FileList and Restore
        ' then open as a database, whereas a SQL Server backup file is written in its own media
        ' format and cannot be opened as a database.
        Using s = Open(src), d As New SqliteConnection("Data Source=" & dest & ";Pooling=False")
            d.Open()
            s.BackupDatabase(d)
        End Using
    End Sub

    Public Function FileList(winPath As String) As List(Of String())
        Dim f = MapPath(winPath)
        If Not File.Exists(f) Then Throw New TSqlError(3201, "Cannot open backup device '" & winPath & "'. Operating system error 2(The system cannot find the file specified.).")
        Dim res As New List(Of String())
        Using c = Open(f, True), cmd = c.CreateCommand()
            cmd.CommandText = "SELECT LogicalName, PhysicalName, Type FROM __tsql_files ORDER BY Type"
            Using rd = cmd.ExecuteReader()
                While rd.Read()
                    res.Add({rd.GetString(0), rd.GetString(1), rd.GetString(2)})
                End While
            End Using
        End Using
        Return res
    End Function

    ''' <summary>RESTORE DATABASE [name] FROM DISK … WITH MOVE: a new database from the backup file.</summary>
    Public Sub Restore(name As String, winPath As String, moves As Dictionary(Of String, String), replace As Boolean)
        Dim files = FileList(winPath)
        SyncLock _lock
            If _dbs.ContainsKey(name) AndAlso Not replace Then Throw New TSqlError(3154, "The backup set holds a backup of a database other than the existing '" & name & "' database.")
            Dim newPhys As New Dictionary(Of String, String)
            For Each f In files
                Dim p = f(1)
                If moves.ContainsKey(f(0)) Then p = moves(f(0))
                newPhys(f(0)) = p
                For Each kv In _dbs
                    If Not kv.Key.Equals(name, StringComparison.OrdinalIgnoreCase) AndAlso kv.Value.Equals(p, StringComparison.OrdinalIgnoreCase) Then
                        Throw New TSqlError(1834, "The file '" & p & "' cannot be overwritten.  It is being used by database '" & kv.Key & "'.")
                    End If
                Next
            Next
            Dim dataLogical = files.First(Function(x) x(2) = "D")(0)
            Dim target = MapPath(newPhys(dataLogical))
            Directory.CreateDirectory(Path.GetDirectoryName(target))
            SqliteConnection.ClearAllPools()
            File.Copy(MapPath(winPath), target, True)
            Using c = Open(target), cmd = c.CreateCommand()
                For Each kv In newPhys
                    cmd.CommandText = "UPDATE __tsql_files SET PhysicalName = $p WHERE LogicalName = $l"
                    cmd.Parameters.Clear()
                    cmd.Parameters.AddWithValue("$p", kv.Value)
                    cmd.Parameters.AddWithValue("$l", kv.Key)
                    cmd.ExecuteNonQuery()
                Next
            End Using
            _dbs(name) = newPhys(dataLogical)
            SaveCatalog()
        End SyncLock
    End Sub

    ' ---- functions T-SQL has and SQLite lacks ----
    Private Shared Function IsNull(v As Object) As Boolean
        Return v Is Nothing OrElse TypeOf v Is DBNull
    End Function

    Public Shared Function ToDate(v As Object) As Date?
        If IsNull(v) Then Return Nothing
        If TypeOf v Is String Then
            Dim s = CStr(v)
            If s.Trim() = "" Then Return Base1900
            Dim d As Date
            Select Case ReadDate(s, d)
                Case 1 : Return d
                Case 2 : Throw Translator.OutOfRange()
            End Select
            Throw New TSqlError(241, "Conversion failed when converting date and/or time from character string.")
        End If
        If TypeOf v Is Date Then Return CDate(v)
        Return Base1900.AddDays(Convert.ToDouble(v, Inv))
    End Function

    Private Shared Sub RegisterFunctions(c As SqliteConnection)
        c.CreateFunction("tsql_getdate", Function() CanonOf(Date.Now), False)
        c.CreateFunction("tsql_len", Function(v As Object) If(IsNull(v), Nothing, CObj(CLng(Convert.ToString(v, Inv).TrimEnd(" "c).Length))), True)
        c.CreateFunction("tsql_year", Function(v As Object) If(IsNull(v), Nothing, CObj(CLng(ToDate(v).Value.Year))), True)
        c.CreateFunction("tsql_month", Function(v As Object) If(IsNull(v), Nothing, CObj(CLng(ToDate(v).Value.Month))), True)
        c.CreateFunction("tsql_day", Function(v As Object) If(IsNull(v), Nothing, CObj(CLng(ToDate(v).Value.Day))), True)
        c.CreateFunction("tsql_datetime", Function(v As Object) If(IsNull(v), Nothing, CObj(CanonOf(ToDate(v).Value))), True)
        c.CreateFunction("tsql_int", Function(v As Object) ToInt(v), True)
        c.CreateFunction("tsql_float", Function(v As Object) ToFloat(v), True)
        c.CreateFunction("tsql_bit", Function(v As Object) ToBit(v), True)
        c.CreateFunction("tsql_varchar", Function(v As Object, n As Long, style As Long) ToVarchar(v, n, style), True)
    End Sub

    Private Shared Function ToInt(v As Object) As Object
        If IsNull(v) Then Return Nothing
        If TypeOf v Is Long Then Return v
        If TypeOf v Is Double Then Return CLng(Math.Truncate(CDbl(v)))
        Dim s = Convert.ToString(v, Inv).Trim()
        Dim r As Long
        If s = "" Then Return 0L
        If Long.TryParse(s, NumberStyles.AllowLeadingSign, Inv, r) Then Return r
        Throw New TSqlError(245, "Conversion failed when converting the varchar value '" & Convert.ToString(v, Inv) & "' to data type int.")
    End Function

    Private Shared Function ToFloat(v As Object) As Object
        If IsNull(v) Then Return Nothing
        If TypeOf v Is Long OrElse TypeOf v Is Double Then Return Convert.ToDouble(v, Inv)
        Dim r As Double
        If Double.TryParse(Convert.ToString(v, Inv).Trim(), NumberStyles.Float, Inv, r) Then Return r
        Throw New TSqlError(8114, "Error converting data type varchar to float.")
    End Function

    Private Shared Function ToBit(v As Object) As Object
        If IsNull(v) Then Return Nothing
        If TypeOf v Is Long OrElse TypeOf v Is Double Then Return If(Convert.ToDouble(v, Inv) <> 0, 1L, 0L)
        Dim s = Convert.ToString(v, Inv).Trim().ToUpperInvariant()
        If s = "TRUE" Then Return 1L
        If s = "FALSE" Then Return 0L
        Dim r As Double
        If Double.TryParse(s, NumberStyles.Float, Inv, r) Then Return If(r <> 0, 1L, 0L)
        Throw New TSqlError(245, "Conversion failed when converting the varchar value '" & s & "' to data type bit.")
    End Function

    Private Shared Function ToVarchar(v As Object, n As Long, style As Long) As Object
        If IsNull(v) Then Return Nothing
        Dim s As String
        If TypeOf v Is String AndAlso IsCanonDate(CStr(v)) Then
            Dim d = Date.ParseExact(CStr(v), Canon, Inv)
            Select Case style
                Case 105 : s = d.ToString("dd-MM-yyyy", Inv)
                Case 103 : s = d.ToString("dd/MM/yyyy", Inv)
                Case 112 : s = d.ToString("yyyyMMdd", Inv)
                ' Any style other than 103, 105 and 112 gives yyyy-MM-dd HH:mm:ss in this stub,
                ' whereas SQL Server gives that form only for style 120 and gives the mon dd yyyy
                ' hh:miAM form for its default styles 0 and 100.
                Case Else : s = d.ToString("yyyy-MM-dd HH:mm:ss", Inv)
            End Select
        ElseIf TypeOf v Is Double Then
            ' A float keeps every digit that .NET's Double.ToString writes, whereas SQL Server's
            ' default float style gives at most six significant digits and switches to scientific
            ' notation for large or small values.
            s = CDbl(v).ToString(Inv)
        Else
            s = Convert.ToString(v, Inv)
        End If
        If s.Length > n Then s = s.Substring(0, CInt(n))
        Return s
    End Function
End Class
