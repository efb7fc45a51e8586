' Stands in for a SQL Server session: its current database, transaction and SET FMTONLY state,
' and the running of a batch statement by statement, each answered from SQLite.
Imports System.Globalization
Imports Microsoft.Data.Sqlite

Partial Public Class SqlContext
    Public ReadOnly Engine As Engine
    Public DbName As String = "master"
    Public Conn As SqliteConnection
    Public InTran As Boolean
    Public FmtOnly As Boolean
    Public BulkTable As String
    Public BulkCols As List(Of String)

    Private _schemaVer As Long = -1
    Private ReadOnly _tables As New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase)            ' any case → real name
    Private ReadOnly _colTypes As New Dictionary(Of String, HashSet(Of String))(StringComparer.OrdinalIgnoreCase) ' column → types
    Private ReadOnly _ident As New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase)             ' table → identity column
    Private ReadOnly _objs As New Dictionary(Of String, UserObject)(StringComparer.OrdinalIgnoreCase)

    Public Sub New(e As Engine)
        Engine = e
    End Sub

    Public Sub Use(name As String)
        Dim proper = Engine.ProperName(name)
        If proper Is Nothing Then Throw New TSqlError(911, "Database '" & name & "' does not exist. Make sure that the name is entered correctly.")
        ' Changing database disposes the old connection and clears InTran, so an open transaction
        ' ends and its uncommitted work is lost. In SQL Server, USE leaves the transaction open
        ' across databases.
        If Conn IsNot Nothing Then Conn.Dispose()
        Conn = Engine.Open(Engine.DbFile(proper))
        DbName = proper
        InTran = False
        _schemaVer = -1
    End Sub

    Public Sub Close()
        If Conn IsNot Nothing Then Conn.Dispose()
        Conn = Nothing
    End Sub

    ' ---- schema knowledge ----
    Private Sub LoadSchema()
        Dim v = (CLng(ScalarRaw("PRAGMA schema_version")) << 24) + CLng(ScalarRaw("PRAGMA user_version"))
        If v = _schemaVer Then Return
        _tables.Clear() : _colTypes.Clear() : _ident.Clear() : _objs.Clear()
        Using cmd = Conn.CreateCommand()
            cmd.CommandText = "SELECT m.name, p.name, p.type, p.pk, m.sql FROM sqlite_master m, pragma_table_info(m.name) p WHERE m.type = 'table' AND substr(m.name, 1, 2) <> '__' AND m.name <> 'sqlite_sequence'"
            Using rd = cmd.ExecuteReader()
                While rd.Read()
                    Dim t = rd.GetString(0), c = rd.GetString(1), ty = rd.GetString(2).ToUpperInvariant()
                    _tables(t) = t
                    If Not _colTypes.ContainsKey(c) Then _colTypes(c) = New HashSet(Of String)
                    _colTypes(c).Add(ty)
                    If rd.GetInt64(3) = 1 AndAlso ty = "INTEGER" AndAlso rd.GetString(4).ToUpperInvariant().Contains("AUTOINCREMENT") Then _ident(t) = c
                End While
            End Using
            cmd.CommandText = "SELECT Name, Type, Params, Body FROM __tsql_objects"
            Using rd = cmd.ExecuteReader()
                While rd.Read()
                    Dim o As New UserObject With {.Name = rd.GetString(0), .Type = rd.GetString(1), .Body = rd.GetString(3)}
                    o.Params.AddRange(rd.GetString(2).Split(","c, StringSplitOptions.RemoveEmptyEntries))
                    _objs(o.Name) = o
                End While
            End Using
        End Using
        _schemaVer = v
    End Sub

    Public Function TableExists(name As String) As String
        LoadSchema()
        Dim r As String = Nothing
        If _tables.TryGetValue(name, r) Then Return r
        Return Nothing
    End Function

    Public Function IdentityColumn(table As String) As String
        LoadSchema()
        Dim r As String = Nothing
        If _ident.TryGetValue(table, r) Then Return r
        Return Nothing
    End Function

    Public Function IsNumericColumn(col As String) As Boolean
        LoadSchema()
        Dim s As HashSet(Of String) = Nothing
        If Not _colTypes.TryGetValue(col, s) Then Return False
        Return s.Any(Function(x) x.StartsWith("INT") OrElse x.StartsWith("BIGINT") OrElse x.StartsWith("BIT") OrElse x.StartsWith("FLOAT") OrElse x.StartsWith("MONEY") OrElse x.StartsWith("DECIMAL"))
    End Function

    Public Function IsDateColumn(col As String) As Boolean
        LoadSchema()
        Dim s As HashSet(Of String) = Nothing
        Return _colTypes.TryGetValue(col, s) AndAlso s.Contains("DATETIME")
    End Function

    Public Function GetUserObject(name As String, type As String) As UserObject
        LoadSchema()
        Dim o As UserObject = Nothing
        If _objs.TryGetValue(name, o) AndAlso o.Type = type Then Return o
        Return Nothing
    End Function

    Private Function ScalarRaw(sql As String) As Object
        Using cmd = Conn.CreateCommand()
            cmd.CommandText = sql
            Return cmd.ExecuteScalar()
        End Using
    End Function

    Private Sub ExecRaw(sql As String)
        Using cmd = Conn.CreateCommand()
            cmd.CommandText = sql
            cmd.ExecuteNonQuery()
        End Using
    End Sub

    ' ---- transactions (TM requests) ----
    Public Sub BeginTran()
        ' A nested BEGIN is ignored here, and the first COMMIT then commits all the work. SQL
        ' Server counts nesting in @@TRANCOUNT and commits only at the outermost COMMIT.
        If Not InTran Then ExecRaw("BEGIN")
        InTran = True
    End Sub

    Public Sub CommitTran()
        ' A COMMIT or ROLLBACK with no open transaction does nothing here. SQL Server raises error
        ' 3902 or 3903 in that case.
        If InTran Then ExecRaw("COMMIT")
        InTran = False
    End Sub

    Public Sub RollbackTran()
        If InTran Then ExecRaw("ROLLBACK")
        InTran = False
    End Sub

    ' ---- batches ----
    Public Function ExecuteBatch(text As String, params As Dictionary(Of String, Object)) As BatchResult
        Dim br As New BatchResult
        Try
            Dim toks = Tokenize(text)
            If toks.Count = 0 Then Return br
            If toks(0).Isw("CREATE") AndAlso toks.Count > 2 AndAlso toks(1).Isw("FUNCTION", "PROCEDURE", "PROC") Then
                CreateUserObject(toks)
                br.Results.Add(New StmtResult)
                Return br
            End If
            Dim stmts = SplitStatements(toks)
            Dim i = 0
            While i < stmts.Count
                i = RunOne(stmts, i, params, br, False)
            End While
        Catch ex As Exception
            br.Err = MapError(ex)
        End Try
        Return br
    End Function

    Public Shared Function MapError(ex As Exception) As TSqlError
        If TypeOf ex Is TSqlError Then Return CType(ex, TSqlError)
        If TypeOf ex Is SqliteException Then
            Dim m = ex.Message
            Dim mm = System.Text.RegularExpressions.Regex.Match(m, "^SQLite Error \d+: '(.*)'\.?$", System.Text.RegularExpressions.RegexOptions.Singleline)
            If mm.Success Then m = mm.Groups(1).Value
            Dim r As System.Text.RegularExpressions.Match
            r = System.Text.RegularExpressions.Regex.Match(m, "^no such table: (?:main\.)?(.+)$")
            If r.Success Then Return New TSqlError(208, "Invalid object name '" & r.Groups(1).Value & "'.")
            r = System.Text.RegularExpressions.Regex.Match(m, "^no such column: (.+)$")
            If r.Success Then Return New TSqlError(207, "Invalid column name '" & r.Groups(1).Value & "'.")
            r = System.Text.RegularExpressions.Regex.Match(m, "^near ""(.*)"": syntax error$")
            If r.Success Then Return New TSqlError(102, "Incorrect syntax near '" & r.Groups(1).Value & "'.")
            r = System.Text.RegularExpressions.Regex.Match(m, "^UNIQUE constraint failed: (\w+)\.")
            ' Every SQLite UNIQUE failure, including one from a UNIQUE column or index, is
            ' reported as a primary key violation named PK_ plus the table. SQL Server names the
            ' constraint that failed and reports a unique index as error 2601.
            If r.Success Then Return New TSqlError(2627, "Violation of PRIMARY KEY constraint 'PK_" & r.Groups(1).Value & "'. Cannot insert duplicate key in object 'dbo." & r.Groups(1).Value & "'.")
            r = System.Text.RegularExpressions.Regex.Match(m, "^NOT NULL constraint failed: (\w+)\.(\w+)")
            If r.Success Then Return New TSqlError(515, "Cannot insert the value NULL into column '" & r.Groups(2).Value & "', table 'dbo." & r.Groups(1).Value & "'; column does not allow nulls. INSERT fails.")
            r = System.Text.RegularExpressions.Regex.Match(m, "^ambiguous column name: (.+)$")
            If r.Success Then Return New TSqlError(209, "Ambiguous column name '" & r.Groups(1).Value & "'.")
            r = System.Text.RegularExpressions.Regex.Match(m, "^no such function: (.+)$")
            If r.Success Then Return New TSqlError(195, "'" & r.Groups(1).Value & "' is not a recognized built-in function name.")
            If m.StartsWith("Conversion failed") Then Return New TSqlError(245, m)
            If m.StartsWith("The conversion of a varchar") Then Return New TSqlError(242, m)
            Return New TSqlError(50000, m)
        End If
        Return New TSqlError(50000, ex.Message)
    End Function

    Private Function RunOne(stmts As List(Of List(Of Tok)), i As Integer, params As Dictionary(Of String, Object), br As BatchResult, skip As Boolean) As Integer
        If i >= stmts.Count Then Return i
        Dim s = stmts(i)
        Dim u = s(0).U
        If u = "BEGIN" AndAlso Not (s.Count > 1 AndAlso s(1).Isw("TRAN", "TRANSACTION")) Then
            Dim j = i + 1
            While j < stmts.Count AndAlso Not (stmts(j).Count = 1 AndAlso stmts(j)(0).Isw("END"))
                j = RunOne(stmts, j, params, br, skip)
            End While
            Return j + 1
        End If
        If u = "IF" Then
            Dim ok = Not skip AndAlso EvalCondition(s.GetRange(1, s.Count - 1), params)
            Dim j = RunOne(stmts, i + 1, params, br, skip OrElse Not ok)
            If j < stmts.Count AndAlso stmts(j).Count = 1 AndAlso stmts(j)(0).Isw("ELSE") Then
                j = RunOne(stmts, j + 1, params, br, skip OrElse ok)
            End If
            Return j
        End If
        If Not skip Then RunStatement(s, params, br)
        Return i + 1
    End Function

    Private Function EvalCondition(cond As List(Of Tok), params As Dictionary(Of String, Object)) As Boolean
        Dim q As New List(Of Tok) From {New Tok(TK.Word, "SELECT"), New Tok(TK.Word, "CASE"), New Tok(TK.Word, "WHEN")}
        q.AddRange(cond)
        q.AddRange(Tokenize("THEN 1 ELSE 0 END"))
        Dim hints As List(Of ColHint) = Nothing
        Dim sql = TranslateDml(q, hints)
        Using cmd = Conn.CreateCommand()
            cmd.CommandText = sql
            Bind(cmd, sql, params, Nothing)
            Return CLng(cmd.ExecuteScalar()) = 1
        End Using
    End Function

    Private Sub RunStatement(s0 As List(Of Tok), params As Dictionary(Of String, Object), br As BatchResult)
        Dim s = New List(Of Tok)(s0)
        For k = 0 To s.Count - 1
            If s(k).Kind = TK.Word AndAlso s(k).Text.StartsWith("@") AndAlso Not s(k).Text.StartsWith("@@") Then s(k) = New Tok(TK.Word, s(k).Text.ToLowerInvariant())
        Next
        Dim u = s(0).U
        Select Case u
            Case "SELECT", "WITH", "INSERT", "UPDATE", "DELETE"
                If u = "SELECT" AndAlso FmtOnly AndAlso s.Count = 4 AndAlso s(1).IsOp("*") AndAlso s(2).Isw("FROM") Then
                    br.Results.Add(New StmtResult With {.Cols = TableMeta(s(3).Text)}) : Return
                End If
                If u = "SELECT" AndAlso FmtOnly AndAlso s.Count = 6 AndAlso s(1).IsOp("*") AndAlso s(2).Isw("FROM") AndAlso s(4).IsOp(".") Then
                    br.Results.Add(New StmtResult With {.Cols = TableMeta(s(5).Text)}) : Return
                End If
                Dim hints As List(Of ColHint) = Nothing
                Dim dateParams = FindDateParams(s)
                Dim sql = TranslateDml(s, hints)
                Dim isQuery = (u = "SELECT") OrElse (u = "WITH" AndAlso Not s.Any(Function(x) x.Isw("UPDATE", "DELETE", "INSERT")))
                If isQuery Then
                    Dim r = RunQuery(sql, params, hints, dateParams)
                    If FmtOnly Then r.Rows.Clear()
                    br.Results.Add(r)
                Else
                    If FmtOnly Then br.Results.Add(New StmtResult) : Return
                    Using cmd = Conn.CreateCommand()
                        cmd.CommandText = sql
                        Bind(cmd, sql, params, dateParams)
                        Dim n = cmd.ExecuteNonQuery()
                        br.Results.Add(New StmtResult With {.Count = n})
                    End Using
                End If
            Case "SET"
                ' Only FMTONLY is honoured. Any other SET, such as SET NOCOUNT ON or SET @variable
                ' = value, is accepted and has no effect, where SQL Server would apply it.
                If s.Count >= 3 AndAlso s(1).Isw("FMTONLY") Then FmtOnly = s(2).Isw("ON")
                br.Results.Add(New StmtResult)
            Case "EXEC", "EXECUTE"
                RunExec(s, params, br)
            Case "CREATE"
                If s.Count > 2 AndAlso s(1).Isw("TABLE") Then
                    CreateTable(s)
                ElseIf s.Count > 2 AndAlso s(1).Isw("DATABASE") Then
                    Engine.CreateDatabase(s(2).Text)
                ElseIf s.Any(Function(x) x.Isw("INDEX")) Then
                    Dim t = s.Where(Function(x) Not x.Isw("CLUSTERED", "NONCLUSTERED")).ToList()
                    RemoveDbo(t)
                    ExecRaw(Emit(t))
                Else
                    Throw New TSqlError(156, "Incorrect syntax near the keyword '" & s(1).Text & "'.")
                End If
                br.Results.Add(New StmtResult)
            Case "ALTER"
                AlterTable(s)
                br.Results.Add(New StmtResult)
            Case "DROP"
                DropObject(s)
                br.Results.Add(New StmtResult)
            Case "TRUNCATE"
                Dim t = s.ToList()
                RemoveDbo(t)
                Dim name = TableExists(t(2).Text)
                If name Is Nothing Then Throw New TSqlError(4701, "Cannot find the object """ & t(2).Text & """ because it does not exist or you do not have permissions.")
                ExecRaw("DELETE FROM [" & name & "]")
                ' With the sequence row removed, SQLite starts again from the largest rowid, 0 in
                ' an empty table, so the next identity is 1 whatever seed CREATE TABLE gave. SQL
                ' Server's TRUNCATE restarts at the declared seed, for example 100 for
                ' IDENTITY(100,1).
                If _ident.ContainsKey(name) Then ExecRaw("DELETE FROM sqlite_sequence WHERE name = '" & name.Replace("'", "''") & "'")
                br.Results.Add(New StmtResult)
            Case "DBCC"
                br.Results.Add(Dbcc(s))
            Case "BACKUP"
                br.Results.Add(BackupStmt(s))
            Case "RESTORE"
                br.Results.Add(RestoreStmt(s))
            Case "USE"
                Use(s(1).Text)
                Dim r As New StmtResult
                r.Infos.Add("Changed database context to '" & DbName & "'.")
                br.Results.Add(r)
            Case "PRINT"
                Dim r As New StmtResult
                ' Only the text of the token after PRINT is sent. So PRINT @n sends the lowercased
                ' name @n and PRINT 'a' + 'b' sends just the first string, while SQL Server prints
                ' the value of the whole expression.
                r.Infos.Add(If(s.Count > 1, s(1).Text, ""))
                br.Results.Add(r)
            Case "BEGIN", "COMMIT", "ROLLBACK"
                If u = "BEGIN" Then BeginTran() Else If u = "COMMIT" Then CommitTran() Else RollbackTran()
                br.Results.Add(New StmtResult)
            Case "END", "ELSE"
                br.Results.Add(New StmtResult)
            Case Else
                ' DECLARE, RAISERROR and any other statement not handled above fail here with
                ' error 102, where SQL Server runs them.
                Throw New TSqlError(102, "Incorrect syntax near '" & s(0).Text & "'.")
        End Select
    End Sub

    ''' <summary>Parameters compared with or written into a datetime column: their text is read as a date.</summary>
    Private Function FindDateParams(s As List(Of Tok)) As HashSet(Of String)
        Dim res As New HashSet(Of String)
        Dim cmpOps = {"=", "<", ">", "<=", ">=", "<>", "!="}
        For i = 0 To s.Count - 1
            If s(i).Kind = TK.Word AndAlso s(i).Text.StartsWith("@") Then
                If i >= 2 AndAlso cmpOps.Contains(s(i - 1).Text) AndAlso s(i - 1).Kind = TK.Op AndAlso s(i - 2).IsName AndAlso IsDateColumn(s(i - 2).Text) Then res.Add(s(i).Text)
                If i + 2 < s.Count AndAlso s(i + 1).Kind = TK.Op AndAlso cmpOps.Contains(s(i + 1).Text) AndAlso s(i + 2).IsName AndAlso IsDateColumn(s(i + 2).Text) Then res.Add(s(i).Text)
            End If
        Next
        If s(0).Isw("INSERT") Then
            Dim k = If(s.Count > 1 AndAlso s(1).Isw("INTO"), 2, 1)
            If k + 1 < s.Count AndAlso s(k + 1).IsOp("(") Then
                Dim colsClose = CloseParen(s, k + 1)
                Dim cols = SplitTop(s.GetRange(k + 2, colsClose - k - 2))
                Dim vAt = colsClose + 1
                If vAt + 1 < s.Count AndAlso s(vAt).Isw("VALUES") AndAlso s(vAt + 1).IsOp("(") Then
                    Dim valsClose = CloseParen(s, vAt + 1)
                    Dim vals = SplitTop(s.GetRange(vAt + 2, valsClose - vAt - 2))
                    For q = 0 To Math.Min(cols.Count, vals.Count) - 1
                        If cols(q).Count = 1 AndAlso vals(q).Count = 1 AndAlso vals(q)(0).Text.StartsWith("@") AndAlso IsDateColumn(cols(q)(0).Text) Then res.Add(vals(q)(0).Text)
                    Next
                End If
            End If
        End If
        Return res
    End Function

    Private Sub Bind(cmd As SqliteCommand, sql As String, params As Dictionary(Of String, Object), dateParams As HashSet(Of String))
        If params Is Nothing Then Return
        For Each kv In params
            If sql.IndexOf(kv.Key, StringComparison.OrdinalIgnoreCase) < 0 Then Continue For
            Dim v = kv.Value
            If TypeOf v Is Date Then
                v = CanonOf(CDate(v))
            ElseIf TypeOf v Is String AndAlso dateParams IsNot Nothing AndAlso dateParams.Contains(kv.Key) Then
                v = NormalizeString(CStr(v), True)
            End If
            cmd.Parameters.AddWithValue(kv.Key, If(v, DBNull.Value))
        Next
    End Sub

    ' ---- result sets ----
    Public Shared Function KindOfDecl(decl As String, ByRef maxChars As Integer) As ColKind?
        Dim d = decl.ToUpperInvariant()
        maxChars = 4000
        Dim p = d.IndexOf("("c)
        If p > 0 Then
            Dim inner = d.Substring(p + 1).TrimEnd(")"c).Split(","c)(0).Trim()
            Dim n As Integer
            If Integer.TryParse(inner, n) Then maxChars = n
            d = d.Substring(0, p).Trim()
        End If
        Select Case d
            Case "INT", "SMALLINT", "TINYINT" : Return ColKind.Int
            Case "BIGINT" : Return ColKind.BigInt
            Case "BIT" : Return ColKind.Bit
            Case "FLOAT" : Return ColKind.Float
            Case "MONEY" : Return ColKind.Money
            Case "DECIMAL", "NUMERIC" : Return ColKind.Decimal
            Case "DATETIME" : Return ColKind.DateTime
            Case "NVARCHAR", "VARCHAR" : Return ColKind.NVarChar
            Case "VARBINARY" : Return ColKind.VarBinary
        End Select
        maxChars = 4000
        Return Nothing   ' INTEGER/TEXT/REAL/BLOB or none: told by the values
    End Function

    Private Function RunQuery(sql As String, params As Dictionary(Of String, Object), hints As List(Of ColHint), dateParams As HashSet(Of String)) As StmtResult
        Dim r As New StmtResult
        Using cmd = Conn.CreateCommand()
            cmd.CommandText = sql
            Bind(cmd, sql, params, dateParams)
            Using rd = cmd.ExecuteReader()
                Dim n = rd.FieldCount
                Dim kinds(n - 1) As ColKind?
                Dim names(n - 1) As String
                For i = 0 To n - 1
                    names(i) = rd.GetName(i)
                    Dim decl = ""
                    Try
                        decl = rd.GetDataTypeName(i)
                    Catch
                    End Try
                    Dim mc As Integer
                    kinds(i) = KindOfDecl(decl, mc)
                    If hints IsNot Nothing AndAlso hints.Count = n Then
                        If hints(i).Kind.HasValue Then kinds(i) = hints(i).Kind
                        If hints(i).Unnamed Then names(i) = ""
                    End If
                Next
                While rd.Read()
                    Dim row(n - 1) As Object
                    For i = 0 To n - 1
                        row(i) = rd.GetValue(i)
                    Next
                    r.Rows.Add(row)
                End While
                r.Cols = New List(Of ColumnInfo)
                For i = 0 To n - 1
                    Dim k = If(kinds(i), InferKind(r.Rows, i))
                    Dim c As New ColumnInfo With {.Name = names(i), .Kind = k}
                    For Each row In r.Rows
                        row(i) = ConvertValue(row(i), c)
                    Next
                    If k = ColKind.Int AndAlso r.Rows.Any(Function(x) x(i) IsNot Nothing AndAlso (CLng(x(i)) > Integer.MaxValue OrElse CLng(x(i)) < Integer.MinValue)) Then c.Kind = ColKind.BigInt
                    If k = ColKind.NVarChar AndAlso r.Rows.Any(Function(x) x(i) IsNot Nothing AndAlso CStr(x(i)).Length > 4000) Then c.MaxChars = -1
                    If k = ColKind.VarBinary AndAlso r.Rows.Any(Function(x) x(i) IsNot Nothing AndAlso CType(x(i), Byte()).Length > 8000) Then c.MaxChars = -1
                    If k = ColKind.VarBinary AndAlso c.MaxChars > 0 Then c.MaxChars = 8000
                    r.Cols.Add(c)
                Next
            End Using
        End Using
        r.Count = r.Rows.Count
        Return r
    End Function

    Private Shared Function InferKind(rows As List(Of Object()), i As Integer) As ColKind
        Dim anyLong = False, anyDbl = False, anyStr = False, allDate = True, anyBlob = False
        For Each row In rows
            Dim v = row(i)
            If v Is Nothing OrElse TypeOf v Is DBNull Then Continue For
            If TypeOf v Is Long Then anyLong = True : allDate = False
            If TypeOf v Is Double Then anyDbl = True : allDate = False
            If TypeOf v Is String Then
                anyStr = True
                If Not IsCanonDate(CStr(v)) Then allDate = False
            End If
            If TypeOf v Is Byte() Then anyBlob = True : allDate = False
        Next
        If anyBlob Then Return ColKind.VarBinary
        If anyStr Then Return If(allDate, ColKind.DateTime, ColKind.NVarChar)
        If anyDbl Then Return ColKind.Float
        Return ColKind.Int
    End Function

    Public Shared Function ConvertValue(v As Object, c As ColumnInfo) As Object
        If v Is Nothing OrElse TypeOf v Is DBNull Then Return Nothing
        Select Case c.Kind
            Case ColKind.Int, ColKind.BigInt
                If TypeOf v Is Long Then Return v
                If TypeOf v Is Double Then Return CLng(Math.Truncate(CDbl(v)))
                Dim s = Convert.ToString(v, Inv).Trim()
                Dim l As Long
                If s = "" Then Return 0L
                If Long.TryParse(s, NumberStyles.AllowLeadingSign, Inv, l) Then Return l
                Throw New TSqlError(245, "Conversion failed when converting the varchar value '" & s & "' to data type int.")
            Case ColKind.Bit
                If TypeOf v Is Long OrElse TypeOf v Is Double Then Return If(Convert.ToDouble(v, Inv) <> 0, 1L, 0L)
                Dim s = Convert.ToString(v, Inv).Trim().ToUpperInvariant()
                ' Any text other than TRUE or 1 gives 0 here, so '2' and 'abc' both become 0. SQL
                ' Server gives 1 for '2' and raises conversion error 245 for 'abc'.
                Return If(s = "TRUE" OrElse s = "1", 1L, 0L)
            Case ColKind.Float, ColKind.Money, ColKind.Decimal
                ' Money and decimal values come back as Double, so they lose the exact decimal
                ' scale SQL Server keeps. An empty string raises 8114 here, where SQL Server reads
                ' it as 0 for float.
                If TypeOf v Is Long OrElse TypeOf v Is Double Then Return Convert.ToDouble(v, Inv)
                Dim d As Double
                If Double.TryParse(Convert.ToString(v, Inv).Trim(), NumberStyles.Float, Inv, d) Then Return d
                Throw New TSqlError(8114, "Error converting data type varchar to float.")
            Case ColKind.DateTime
                Return Engine.ToDate(v).Value
            Case ColKind.NVarChar
                If TypeOf v Is Double Then Return CDbl(v).ToString(Inv)
                If TypeOf v Is Byte() Then Return Encoding.UTF8.GetString(CType(v, Byte()))
                Return Convert.ToString(v, Inv)
            Case ColKind.VarBinary
                If TypeOf v Is Byte() Then Return v
                Return Encoding.UTF8.GetBytes(Convert.ToString(v, Inv))
        End Select
        Return v
    End Function

    ''' <summary>The columns of a table as SQL Server describes them (SET FMTONLY, bulk copy).</summary>
    Public Function TableMeta(name As String) As List(Of ColumnInfo)
        Dim real = TableExists(name)
        If real Is Nothing Then Throw New TSqlError(208, "Invalid object name '" & name & "'.")
        Dim res As New List(Of ColumnInfo)
        Using cmd = Conn.CreateCommand()
            cmd.CommandText = "SELECT name, type FROM pragma_table_info($t) ORDER BY cid"
            cmd.Parameters.AddWithValue("$t", real)
            Using rd = cmd.ExecuteReader()
                While rd.Read()
                    Dim mc As Integer
                    Dim k = KindOfDecl(rd.GetString(1), mc)
                    Dim c As New ColumnInfo With {.Name = rd.GetString(0), .Kind = If(k, ColKind.Int), .MaxChars = mc}
                    If c.Kind = ColKind.NVarChar AndAlso Not rd.GetString(1).Contains("(") Then c.MaxChars = -1
                    If c.Kind = ColKind.VarBinary AndAlso Not rd.GetString(1).Contains("(") Then c.MaxChars = -1
                    If c.Name.Equals(IdentityColumn(real), StringComparison.OrdinalIgnoreCase) Then c.Identity = True
                    res.Add(c)
                End While
            End Using
        End Using
        Return res
    End Function

    ' ---- EXEC ----
    Private Sub RunExec(s As List(Of Tok), params As Dictionary(Of String, Object), br As BatchResult)
        Dim j = 1
        While j < s.Count AndAlso (s(j).IsOp(".") OrElse (j + 1 < s.Count AndAlso s(j + 1).IsOp(".")))
            j += 1
        End While
        Dim name = s(j).Text
        If name.Equals("sp_tablecollations_100", StringComparison.OrdinalIgnoreCase) OrElse name.Equals("sp_tablecollations_90", StringComparison.OrdinalIgnoreCase) Then
            Dim tbl = LastNamePart(s(j + 1).Text)
            Dim r As New StmtResult With {.Cols = New List(Of ColumnInfo) From {
                New ColumnInfo With {.Name = "colid", .Kind = ColKind.Int},
                New ColumnInfo With {.Name = "name", .Kind = ColKind.NVarChar, .MaxChars = 128},
                New ColumnInfo With {.Name = "tds_collation", .Kind = ColKind.VarBinary, .MaxChars = 5},
                New ColumnInfo With {.Name = "collation", .Kind = ColKind.NVarChar, .MaxChars = 128}}}
            Dim id = 1
            For Each c In TableMeta(tbl)
                Dim isStr = c.Kind = ColKind.NVarChar
                r.Rows.Add({CObj(CLng(id)), c.Name, If(isStr, Tokens.Collation, Nothing), If(isStr, CollationName, Nothing)})
                id += 1
            Next
            r.Count = r.Rows.Count
            br.Results.Add(r)
            Return
        End If
        Dim p = GetUserObject(name, "P")
        If p Is Nothing Then Throw New TSqlError(2812, "Could not find stored procedure '" & name & "'.")
        ' Arguments written after the procedure name are never read, and the body runs with the
        ' calling batch's own parameters. SQL Server binds EXEC arguments to the procedure's
        ' declared parameters and applies their defaults.
        Dim inner = ExecuteBatch(p.Body, params)
        br.Results.AddRange(inner.Results)
        If inner.Err IsNot Nothing Then Throw inner.Err
    End Sub

    ' ---- DDL ----
    Private Sub CreateUserObject(toks As List(Of Tok))
        Dim t = toks.ToList()
        RemoveDbo(t)
        Dim type = If(t(1).Isw("FUNCTION"), "FN", "P")
        Dim name = t(2).Text
        Dim ps As New List(Of String)
        Dim asAt = t.FindIndex(Function(x) x.Isw("AS"))
        For k = 3 To asAt - 1
            If t(k).Kind = TK.Word AndAlso t(k).Text.StartsWith("@") Then ps.Add(t(k).Text.ToLowerInvariant())
        Next
        Dim body As List(Of Tok)
        If type = "FN" Then
            ' RETURNS type AS BEGIN RETURN expr END  →  expr
            Dim ret = t.FindIndex(asAt, Function(x) x.Isw("RETURN"))
            If ret < 0 Then Throw New TSqlError(102, "Incorrect syntax near 'END'.")
            Dim e = t.Count - 1
            If t(e).Isw("END") Then e -= 1
            body = t.GetRange(ret + 1, e - ret)
            If body.Count > 0 AndAlso body.Last().IsOp(";") Then body.RemoveAt(body.Count - 1)
        Else
            body = t.GetRange(asAt + 1, t.Count - asAt - 1)
        End If
        Dim bodyText = Emit(body.Select(Function(x) If(x.Kind = TK.Word AndAlso x.Text.StartsWith("@"), New Tok(TK.Word, x.Text.ToLowerInvariant()), x)))
        Using cmd = Conn.CreateCommand()
            ' INSERT OR REPLACE quietly overwrites any object of the same name, whatever its type.
            ' SQL Server's CREATE FUNCTION or PROCEDURE fails with error 2714 when the name
            ' already exists.
            cmd.CommandText = "INSERT OR REPLACE INTO __tsql_objects (Name, Type, Params, Body) VALUES ($n, $t, $p, $b)"
            cmd.Parameters.AddWithValue("$n", name)
            cmd.Parameters.AddWithValue("$t", type)
            cmd.Parameters.AddWithValue("$p", String.Join(",", ps))
            cmd.Parameters.AddWithValue("$b", bodyText)
            cmd.ExecuteNonQuery()
        End Using
        ExecRaw("PRAGMA user_version = " & (CLng(ScalarRaw("PRAGMA user_version")) + 1).ToString())
        _schemaVer = -1
    End Sub

    Private Shared Function MapType(ty As String, args As List(Of Tok)) As String
        Dim a = If(args Is Nothing, "", String.Join(",", args.Where(Function(x) x.Kind = TK.Num).Select(Function(x) x.Text)))
        Dim isMax = args IsNot Nothing AndAlso args.Any(Function(x) x.Isw("MAX"))
        Select Case ty
            ' CHAR and NCHAR become variable-length text, so values are not padded with spaces to
            ' their declared length as SQL Server pads them.
            Case "VARCHAR", "NVARCHAR", "CHAR", "NCHAR"
                Return If(isMax OrElse a = "", "NVARCHAR", "NVARCHAR(" & a & ")") & " COLLATE NOCASE"
            Case "TEXT", "NTEXT", "SYSNAME" : Return "NVARCHAR COLLATE NOCASE"
            Case "INT", "SMALLINT", "TINYINT" : Return "INT"
            Case "BIGINT" : Return "BIGINT"
            Case "BIT" : Return "BIT"
            Case "FLOAT", "REAL" : Return "FLOAT"
            Case "MONEY", "SMALLMONEY" : Return "MONEY"
            Case "DECIMAL", "NUMERIC" : Return If(a = "", "DECIMAL", "DECIMAL(" & a & ")")
            ' DATE is stored as DATETIME, so a time part written into it is kept, where SQL
            ' Server's date type drops it.
            Case "DATETIME", "SMALLDATETIME", "DATE", "DATETIME2" : Return "DATETIME"
            Case "VARBINARY", "IMAGE", "BINARY" : Return "VARBINARY"
            Case "UNIQUEIDENTIFIER" : Return "NVARCHAR(36) COLLATE NOCASE"
        End Select
        Throw New TSqlError(2715, "Column, parameter, or variable: Cannot find data type " & ty & ".")
    End Function

    ''' <summary>One column definition of CREATE TABLE / ALTER TABLE ADD, in SQLite terms.</summary>
    Private Function ColumnDef(d As List(Of Tok), ByRef isIdentity As Boolean, ByRef seed As Long) As String
        Dim col = d(0).Text
        Dim ty = d(1).U
        Dim j = 2
        Dim args As List(Of Tok) = Nothing
        If j < d.Count AndAlso d(j).IsOp("(") Then
            Dim c = CloseParen(d, j)
            args = d.GetRange(j + 1, c - j - 1)
            j = c + 1
        End If
        Dim sqlType = MapType(ty, args)
        Dim extra As New StringBuilder
        isIdentity = False
        While j < d.Count
            If d(j).Isw("IDENTITY") Then
                isIdentity = True
                j += 1
                If j < d.Count AndAlso d(j).IsOp("(") Then
                    Dim c = CloseParen(d, j)
                    ' Only the seed is read and the increment is ignored. So IDENTITY(1,10) gives
                    ' 1, 2, 3 here rather than SQL Server's 1, 11, 21.
                    If c > j + 1 AndAlso d(j + 1).Kind = TK.Num Then seed = CLng(d(j + 1).Text)
                    j = c + 1
                End If
            ElseIf d(j).Isw("NOT") Then
                extra.Append(" NOT NULL") : j += 2
            ElseIf d(j).Isw("NULL") Then
                j += 1
            ElseIf d(j).Isw("PRIMARY") Then
                If Not isIdentity Then extra.Append(" PRIMARY KEY")
                j += 2
            ElseIf d(j).Isw("UNIQUE") Then
                extra.Append(" UNIQUE") : j += 1
            ElseIf d(j).Isw("CLUSTERED", "NONCLUSTERED") Then
                j += 1
            ElseIf d(j).Isw("CONSTRAINT") Then
                j += 2
            ElseIf d(j).Isw("DEFAULT") Then
                j += 1
                Dim e = j
                If d(e).IsOp("(") Then
                    e = CloseParen(d, e) + 1
                Else
                    e += 1
                    If e < d.Count AndAlso d(e).IsOp("(") Then e = CloseParen(d, e) + 1
                End If
                Dim dt = d.GetRange(j, e - j).Select(Function(x) If(x.Isw("GETDATE"), New Tok(TK.Word, "tsql_getdate"), x)).ToList()
                extra.Append(" DEFAULT (").Append(Emit(dt)).Append(")")
                j = e
            Else
                Throw New TSqlError(102, "Incorrect syntax near '" & d(j).Text & "'.")
            End If
        End While
        If isIdentity AndAlso extra.ToString().Contains("PRIMARY KEY") Then extra.Replace(" PRIMARY KEY", "")
        Return "[" & col & "] " & If(isIdentity, "INTEGER PRIMARY KEY AUTOINCREMENT", sqlType) & extra.ToString().Replace(" NOT NULL", If(isIdentity, "", " NOT NULL"))
    End Function

    Private Sub CreateTable(s0 As List(Of Tok))
        Dim s = s0.ToList()
        RemoveDbo(s)
        Dim name = s(2).Text
        If TableExists(name) IsNot Nothing Then Throw New TSqlError(2714, "There is already an object named '" & name & "' in the database.")
        If s.Count < 5 OrElse Not s(3).IsOp("(") Then Throw New TSqlError(102, "Incorrect syntax near '" & name & "'.")
        Dim close = CloseParen(s, 3)
        Dim defs = SplitTop(s.GetRange(4, close - 4))
        Dim outDefs As New List(Of String)
        Dim identCol As String = Nothing
        Dim seed As Long = 1
        Dim constraints As New List(Of List(Of Tok))
        For Each d In defs
            If d.Count = 0 Then Continue For
            If d(0).Isw("CONSTRAINT", "PRIMARY", "UNIQUE", "FOREIGN", "CHECK") Then constraints.Add(d) : Continue For
            Dim isId As Boolean
            outDefs.Add(ColumnDef(d, isId, seed))
            If isId Then identCol = d(0).Text
        Next
        ' Only PRIMARY KEY and UNIQUE table constraints are turned into SQLite clauses. FOREIGN
        ' KEY and CHECK constraints are collected but dropped, so they are not enforced as SQL
        ' Server enforces them.
        For Each c In constraints
            Dim k = 0
            If c(0).Isw("CONSTRAINT") Then k = 2
            If c(k).Isw("PRIMARY", "UNIQUE") Then
                Dim open = c.FindIndex(k, Function(x) x.IsOp("("))
                Dim cl = CloseParen(c, open)
                Dim cols = c.GetRange(open + 1, cl - open - 1).Where(Function(x) x.IsName AndAlso Not x.Isw("ASC", "DESC")).Select(Function(x) "[" & x.Text & "]").ToList()
                If c(k).Isw("PRIMARY") AndAlso cols.Count = 1 AndAlso identCol IsNot Nothing AndAlso cols(0).Equals("[" & identCol & "]", StringComparison.OrdinalIgnoreCase) Then Continue For
                outDefs.Add(If(c(k).Isw("PRIMARY"), "PRIMARY KEY", "UNIQUE") & " (" & String.Join(", ", cols) & ")")
            End If
        Next
        ExecRaw("CREATE TABLE [" & name & "] (" & String.Join(", ", outDefs) & ")")
        If identCol IsNot Nothing AndAlso seed <> 1 Then ExecRaw("INSERT INTO sqlite_sequence (name, seq) VALUES ('" & name.Replace("'", "''") & "', " & (seed - 1).ToString() & ")")
        _schemaVer = -1
    End Sub

    Private Sub AlterTable(s0 As List(Of Tok))
        Dim s = s0.ToList()
        RemoveDbo(s)
        If s.Count < 6 OrElse Not s(1).Isw("TABLE") Then Throw New TSqlError(102, "Incorrect syntax near 'ALTER'.")
        Dim name = TableExists(s(2).Text)
        If name Is Nothing Then Throw New TSqlError(4902, "Cannot find the object """ & s(2).Text & """ because it does not exist or you do not have permissions.")
        If s(3).Isw("ADD") Then
            For Each d In SplitTop(s.GetRange(4, s.Count - 4))
                Dim isId As Boolean, seed As Long
                ExecRaw("ALTER TABLE [" & name & "] ADD COLUMN " & ColumnDef(d, isId, seed))
            Next
        ElseIf s(3).Isw("DROP") AndAlso s(4).Isw("COLUMN") Then
            ExecRaw("ALTER TABLE [" & name & "] DROP COLUMN [" & s(5).Text & "]")
        Else
            Throw New TSqlError(102, "Incorrect syntax near '" & s(3).Text & "'.")
        End If
        _schemaVer = -1
    End Sub

    Private Sub DropObject(s0 As List(Of Tok))
        Dim s = s0.ToList()
        RemoveDbo(s)
        Dim k = 2
        Dim ifExists = False
        If s.Count > 3 AndAlso s(2).Isw("IF") Then ifExists = True : k = 4
        Dim name = s(k).Text
        If s(1).Isw("TABLE") Then
            Dim real = TableExists(name)
            If real Is Nothing Then
                If ifExists Then Return
                Throw New TSqlError(3701, "Cannot drop the table '" & name & "', because it does not exist or you do not have permission.")
            End If
            ExecRaw("DROP TABLE [" & real & "]")
        ElseIf s(1).Isw("DATABASE") Then
            Engine.DropDatabase(name)
        ElseIf s(1).Isw("FUNCTION", "PROCEDURE", "PROC") Then
            Using cmd = Conn.CreateCommand()
                ' Rows are deleted by name alone, so DROP FUNCTION also removes a procedure of
                ' that name, where SQL Server refuses to drop an object of another type.
                cmd.CommandText = "DELETE FROM __tsql_objects WHERE Name = $n"
                cmd.Parameters.AddWithValue("$n", name)
                If cmd.ExecuteNonQuery() = 0 AndAlso Not ifExists Then Throw New TSqlError(3701, "Cannot drop the " & s(1).Text.ToLowerInvariant() & " '" & name & "', because it does not exist or you do not have permission.")
            End Using
            ExecRaw("PRAGMA user_version = " & (CLng(ScalarRaw("PRAGMA user_version")) + 1).ToString())
        Else
            Throw New TSqlError(102, "Incorrect syntax near '" & s(1).Text & "'.")
        End If
        _schemaVer = -1
    End Sub

    ' ---- DBCC, BACKUP, RESTORE ----
    Private Function Dbcc(s As List(Of Tok)) As StmtResult
        If s.Count < 4 OrElse Not s(1).Isw("CHECKIDENT") Then Throw New TSqlError(2526, "Incorrect DBCC statement. Check the documentation for the correct DBCC syntax and options.")
        Dim close = CloseParen(s, 2)
        Dim args = SplitTop(s.GetRange(3, close - 3))
        Dim tn = LastNamePart(Emit(args(0).Where(Function(x) x.Kind <> TK.Str).Concat(args(0).Where(Function(x) x.Kind = TK.Str).SelectMany(Function(x) Tokenize(x.Text)))))
        Dim real = TableExists(tn)
        If real Is Nothing Then Throw New TSqlError(2501, "Cannot find a table or object with the name """ & tn & """. Check the system catalog.")
        Dim idc = IdentityColumn(real)
        If idc Is Nothing Then Throw New TSqlError(7997, "'" & real & "' does not contain an identity column.")
        Dim cur = ScalarRaw("SELECT seq FROM sqlite_sequence WHERE name = '" & real.Replace("'", "''") & "'")
        Dim r As New StmtResult
        If args.Count >= 2 AndAlso args(1).Count > 0 AndAlso args(1)(0).Isw("RESEED") Then
            Dim v As Long = 0
            If args.Count >= 3 Then v = CLng(Emit(args(2)).Replace(" ", ""))
            ' SQLite's AUTOINCREMENT never issues an id at or below the table's largest rowid. So
            ' a reseed below the current maximum has no effect here, while SQL Server restarts
            ' from the lower value.
            ExecRaw("DELETE FROM sqlite_sequence WHERE name = '" & real.Replace("'", "''") & "'")
            ExecRaw("INSERT INTO sqlite_sequence (name, seq) VALUES ('" & real.Replace("'", "''") & "', " & v.ToString() & ")")
            r.Infos.Add("Checking identity information: current identity value '" & If(cur Is Nothing, "NULL", Convert.ToString(cur, Inv)) & "'.")
        Else
            r.Infos.Add("Checking identity information: current identity value '" & If(cur Is Nothing, "NULL", Convert.ToString(cur, Inv)) & "', current column value '" & Convert.ToString(ScalarRaw("SELECT MAX([" & idc & "]) FROM [" & real & "]"), Inv) & "'.")
        End If
        r.Infos.Add("DBCC execution completed. If DBCC printed error messages, contact your system administrator.")
        Return r
    End Function

    Private Shared Function DiskPath(s As List(Of Tok)) As String
        Dim k = s.FindIndex(Function(x) x.Isw("DISK"))
        If k < 0 OrElse k + 2 >= s.Count OrElse s(k + 2).Kind <> TK.Str Then Throw New TSqlError(102, "Incorrect syntax near 'DISK'.")
        Return s(k + 2).Text
    End Function

    Private Function BackupStmt(s As List(Of Tok)) As StmtResult
        If InTran Then Throw New TSqlError(3021, "Cannot perform a backup or restore operation within a transaction.")
        If s.Count < 4 OrElse Not s(1).Isw("DATABASE") Then Throw New TSqlError(102, "Incorrect syntax near 'BACKUP'.")
        Dim db = Engine.ProperName(s(2).Text)
        If db Is Nothing Then Throw New TSqlError(911, "Database '" & s(2).Text & "' does not exist. Make sure that the name is entered correctly.")
        Dim p = DiskPath(s)
        Engine.Backup(db, p)
        Dim pages = New FileInfo(Engine.MapPath(p)).Length \ 8192
        Dim r As New StmtResult
        r.Infos.Add("100 percent processed.")
        r.Infos.Add("Processed " & pages & " pages for database '" & db & "', file '" & db & "' on file 1.")
        r.Infos.Add("BACKUP DATABASE successfully processed " & pages & " pages.")
        Return r
    End Function

    Private Function RestoreStmt(s As List(Of Tok)) As StmtResult
        If InTran Then Throw New TSqlError(3021, "Cannot perform a backup or restore operation within a transaction.")
        Dim p = DiskPath(s)
        If s(1).Isw("FILELISTONLY") Then
            ' Only the first seven of the columns SQL Server returns for RESTORE FILELISTONLY are
            ' given.
            Dim r As New StmtResult With {.Cols = New List(Of ColumnInfo) From {
                New ColumnInfo With {.Name = "LogicalName", .Kind = ColKind.NVarChar, .MaxChars = 128},
                New ColumnInfo With {.Name = "PhysicalName", .Kind = ColKind.NVarChar, .MaxChars = 260},
                New ColumnInfo With {.Name = "Type", .Kind = ColKind.NVarChar, .MaxChars = 1},
                New ColumnInfo With {.Name = "FileGroupName", .Kind = ColKind.NVarChar, .MaxChars = 128},
                New ColumnInfo With {.Name = "Size", .Kind = ColKind.BigInt},
                New ColumnInfo With {.Name = "MaxSize", .Kind = ColKind.BigInt},
                New ColumnInfo With {.Name = "FileId", .Kind = ColKind.BigInt}}}
            Dim size = New FileInfo(Engine.MapPath(p)).Length
            Dim id = 1L
            For Each f In Engine.FileList(p)
                ' Size is the backup file's length for every data file and 0 for the log, rather
                ' than each file's own size as SQL Server reports it.
                r.Rows.Add({f(0), f(1), f(2), If(f(2) = "D", "PRIMARY", Nothing), CObj(If(f(2) = "D", size, 0L)), CObj(35184372080640L), CObj(id)})
                id += 1
            Next
            r.Count = r.Rows.Count
            Return r
        End If
        If Not s(1).Isw("DATABASE") Then Throw New TSqlError(102, "Incorrect syntax near 'RESTORE'.")
        Dim name = s(2).Text
        Dim moves As New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase)
        Dim replace = False
        For k = 0 To s.Count - 1
            If s(k).Isw("MOVE") AndAlso k + 3 < s.Count AndAlso s(k + 1).Kind = TK.Str AndAlso s(k + 2).Isw("TO") AndAlso s(k + 3).Kind = TK.Str Then moves(s(k + 1).Text) = s(k + 3).Text
            If s(k).Isw("REPLACE") Then replace = True
        Next
        Engine.Restore(name, p, moves, replace)
        Dim res As New StmtResult
        res.Infos.Add("100 percent processed.")
        res.Infos.Add("RESTORE DATABASE successfully processed " & (New FileInfo(Engine.MapPath(p)).Length \ 8192) & " pages.")
        Return res
    End Function

    ' ---- bulk load (insert bulk … then the 0x07 packet) ----
    Public Sub SetBulk(text As String)
        Dim t = Tokenize(text)
        ' insert bulk <name> ( [col] type…, … )
        Dim open = t.FindIndex(Function(x) x.IsOp("("))
        Dim nameToks = t.GetRange(2, If(open < 0, t.Count, open) - 2)
        BulkTable = nameToks.Where(Function(x) x.IsName).Last().Text
        BulkCols = New List(Of String)
        If open > 0 Then
            Dim close = CloseParen(t, open)
            For Each d In SplitTop(t.GetRange(open + 1, close - open - 1))
                If d.Count > 0 Then BulkCols.Add(d(0).Text)
            Next
        End If
        If TableExists(BulkTable) Is Nothing Then Throw New TSqlError(208, "Invalid object name '" & BulkTable & "'.")
    End Sub

    Public Function BulkInsert(rows As List(Of Object())) As Long
        Dim real = TableExists(BulkTable)
        Dim own = Not InTran
        If own Then ExecRaw("BEGIN")
        Try
            ' As SQL Server's bulk load without KEEPNULLS: a null takes the column's default, so a null
            ' column is left out of its row's INSERT.
            For Each row In rows
                Using cmd = Conn.CreateCommand()
                    Dim cols As New List(Of String)
                    For i = 0 To BulkCols.Count - 1
                        Dim v = If(i < row.Length, row(i), Nothing)
                        If v Is Nothing OrElse TypeOf v Is DBNull Then Continue For
                        If TypeOf v Is Date Then v = CanonOf(CDate(v))
                        cols.Add("[" & BulkCols(i) & "]")
                        cmd.Parameters.Add(New SqliteParameter("$p" & cmd.Parameters.Count, v))
                    Next
                    cmd.CommandText = "INSERT INTO [" & real & "] " & If(cols.Count = 0, "DEFAULT VALUES",
                        "(" & String.Join(", ", cols) & ") VALUES (" & String.Join(", ", Enumerable.Range(0, cols.Count).Select(Function(i) "$p" & i)) & ")")
                    cmd.ExecuteNonQuery()
                End Using
            Next
            If own Then ExecRaw("COMMIT")
        Catch
            If own Then ExecRaw("ROLLBACK")
            Throw
        End Try
        BulkTable = Nothing
        Return rows.Count
    End Function
End Class
