' Stands in for SQL Server's query compiler: rewrites one T-SQL statement (tokens) into SQLite SQL,
' using the open database's schema where T-SQL's implicit conversions depend on a column's type.

Partial Public Class SqlContext

    ''' <summary>Translates a SELECT/INSERT/UPDATE/DELETE/WITH statement. hints gets one entry per top-level select item.</summary>
    Public Function TranslateDml(src As List(Of Tok), ByRef hints As List(Of ColHint)) As String
        Dim t = New List(Of Tok)(src)
        RemoveDbo(t)
        ExpandUserFunctions(t, 0)
        hints = SelectHints(t)
        CheckBareBooleans(t)
        For i = 0 To t.Count - 1
            If t(i).Kind = TK.Str Then t(i) = New Tok(TK.Str, NormalizeString(t(i).Text, True))
        Next
        RewriteSysObjects(t)
        RewriteFunctions(t)
        RewriteTop(t)
        RewritePlus(t)
        RewriteIdentityInsert(t)
        Dim first = t(0).U
        If first = "DELETE" AndAlso t.Count > 1 AndAlso Not t(1).Isw("FROM") Then t.Insert(1, New Tok(TK.Word, "FROM"))
        If first = "INSERT" AndAlso t.Count > 1 AndAlso Not t(1).Isw("INTO") Then t.Insert(1, New Tok(TK.Word, "INTO"))
        If first = "UPDATE" Then RewriteUpdate(t)
        If first = "WITH" Then RewriteCteUpdate(t)
        ' every string literal compares case-insensitively, as under SQL Server's CI collation
        Dim o As New List(Of Tok)
        For Each x In t
            o.Add(x)
            ' SQLite's NOCASE folds only ASCII letters, so here 'É' and 'é' compare unequal,
            ' unlike a SQL Server case-insensitive collation, which folds letters beyond ASCII as
            ' well.
            If x.Kind = TK.Str Then o.Add(New Tok(TK.Word, "COLLATE")) : o.Add(New Tok(TK.Word, "NOCASE"))
        Next
        Return Emit(o)
    End Function

    Public Shared Sub RemoveDbo(t As List(Of Tok))
        Dim i = 0
        While i < t.Count - 1
            If t(i).IsName AndAlso t(i).Text.Equals("dbo", StringComparison.OrdinalIgnoreCase) AndAlso t(i + 1).IsOp(".") AndAlso (i = 0 OrElse Not t(i - 1).IsOp(".")) Then
                t.RemoveRange(i, 2)
            Else
                i += 1
            End If
        End While
    End Sub

    Private Sub ExpandUserFunctions(t As List(Of Tok), level As Integer)
        ' Inlining stops after this depth and leaves deeper calls unexpanded, whereas SQL Server
        ' lets functions nest up to 32 levels before it raises an error.
        If level > 8 Then Return
        Dim i = 0
        While i < t.Count - 1
            If t(i).Kind = TK.Word AndAlso t(i + 1).IsOp("(") AndAlso (i = 0 OrElse Not t(i - 1).IsOp(".")) Then
                Dim f = GetUserObject(t(i).Text, "FN")
                If f IsNot Nothing Then
                    Dim close = CloseParen(t, i + 1)
                    Dim args = SplitTop(t.GetRange(i + 2, close - i - 2))
                    Dim body = Tokenize(f.Body)
                    RemoveDbo(body)
                    Dim o As New List(Of Tok) From {New Tok(TK.Op, "(")}
                    For Each b In body
                        Dim k = f.Params.FindIndex(Function(p) p.Equals(b.Text, StringComparison.OrdinalIgnoreCase))
                        If b.Kind = TK.Word AndAlso k >= 0 AndAlso k < args.Count Then
                            o.Add(New Tok(TK.Op, "(")) : o.AddRange(args(k)) : o.Add(New Tok(TK.Op, ")"))
                        Else
                            o.Add(b)
                        End If
                    Next
                    o.Add(New Tok(TK.Op, ")"))
                    ExpandUserFunctions(o, level + 1)
                    t.RemoveRange(i, close - i + 1)
                    t.InsertRange(i, o)
                    i += o.Count
                    Continue While
                End If
            End If
            i += 1
        End While
    End Sub

    ''' <summary>T-SQL has no TRUE/FALSE: an unquoted True is a column name, as SQL Server says.</summary>
    Private Sub CheckBareBooleans(t As List(Of Tok))
        For i = 0 To t.Count - 1
            ' This throws even when the table really has a column named True or False, unlike SQL
            ' Server, which resolves such a column normally.
            If t(i).Isw("TRUE", "FALSE") AndAlso Not (i > 0 AndAlso t(i - 1).IsOp(".")) AndAlso Not (i + 1 < t.Count AndAlso t(i + 1).IsOp(".")) Then
                Throw New TSqlError(207, "Invalid column name '" & t(i).Text & "'.")
            End If
        Next
    End Sub

    ''' <summary>Names and types of the top-level select list items, as SQL Server would give them.</summary>
    Private Function SelectHints(t As List(Of Tok)) As List(Of ColHint)
        Dim s = -1, d = 0
        For i = 0 To t.Count - 1
            If t(i).IsOp("(") Then d += 1
            If t(i).IsOp(")") Then d -= 1
            If d = 0 AndAlso t(i).Isw("SELECT") Then s = i : Exit For
        Next
        If s < 0 Then Return Nothing
        Dim j = s + 1
        If j < t.Count AndAlso t(j).Isw("DISTINCT", "ALL") Then j += 1
        If j < t.Count AndAlso t(j).Isw("TOP") Then
            j += 1
            If t(j).IsOp("(") Then j = CloseParen(t, j) + 1 Else j += 1
        End If
        Dim e = j
        d = 0
        While e < t.Count
            If t(e).IsOp("(") Then d += 1
            If t(e).IsOp(")") Then
                If d = 0 Then Exit While
                d -= 1
            End If
            If d = 0 AndAlso t(e).Isw("FROM", "INTO", "UNION", "EXCEPT", "INTERSECT", "WHERE", "GROUP", "ORDER") Then Exit While
            e += 1
        End While
        Dim items = SplitTop(t.GetRange(j, e - j))
        Dim res As New List(Of ColHint)
        ' T-SQL "alias = expr" becomes "expr AS alias"
        Dim rebuilt As New List(Of Tok)
        Dim changed = False
        For k = 0 To items.Count - 1
            Dim it = items(k)
            If it.Count > 2 AndAlso it(0).IsName AndAlso it(1).IsOp("=") Then
                Dim nm = it(0)
                it = it.GetRange(2, it.Count - 2)
                it.Add(New Tok(TK.Word, "AS")) : it.Add(nm)
                changed = True
            End If
            If k > 0 Then rebuilt.Add(New Tok(TK.Op, ","))
            rebuilt.AddRange(it)
            If it.Any(Function(x) x.IsOp("*")) AndAlso (it.Count = 1 OrElse (it.Count = 3 AndAlso it(1).IsOp("."))) Then Return Nothing
            Dim h As New ColHint
            Dim n = it.Count
            Dim expr = it
            If n >= 2 AndAlso it(n - 1).IsName AndAlso Not it(n - 1).Isw("END", "NULL") AndAlso Not it(n - 2).IsOp(".") AndAlso
               (it(n - 2).Isw("AS") OrElse it(n - 2).IsOp(")") OrElse it(n - 2).IsName OrElse it(n - 2).Kind = TK.Str OrElse it(n - 2).Kind = TK.Num) Then
                expr = it.GetRange(0, If(it(n - 2).Isw("AS"), n - 2, n - 1))
            ElseIf Not (n = 1 OrElse (n = 3 AndAlso it(1).IsOp(".")) OrElse (n = 5 AndAlso it(1).IsOp(".") AndAlso it(3).IsOp("."))) Then
                h.Unnamed = True
            End If
            If expr.Count > 2 AndAlso expr(0).Isw("CONVERT") AndAlso expr(1).IsOp("(") Then
                h.Kind = ConvertKind(expr(2).U)
            ElseIf expr.Count > 0 AndAlso expr(0).Isw("CASE") Then
                Dim allBit = True, any = False
                For q = 0 To expr.Count - 2
                    If expr(q).Isw("THEN", "ELSE") Then
                        any = True
                        If Not (q + 3 < expr.Count AndAlso expr(q + 1).Isw("CONVERT") AndAlso expr(q + 3).Isw("BIT")) Then allBit = False
                    End If
                Next
                If any AndAlso allBit Then h.Kind = ColKind.Bit
            ElseIf expr.Count > 4 AndAlso expr(0).Isw("ISNULL") AndAlso expr(1).IsOp("(") AndAlso CloseParen(expr, 1) = expr.Count - 1 AndAlso
                   expr(expr.Count - 2).Kind = TK.Str AndAlso expr(expr.Count - 3).IsOp(",") Then
                ' ISNULL(col,'text') has the column's type, text unless the column is a number or a date; an empty result has no value to tell it
                Dim col = expr(expr.Count - 4)
                If Not (col.IsName AndAlso (IsNumericColumn(col.Text) OrElse IsDateColumn(col.Text))) Then h.Kind = ColKind.NVarChar
            End If
            res.Add(h)
        Next
        If changed Then
            t.RemoveRange(j, e - j)
            t.InsertRange(j, rebuilt)
        End If
        Return res
    End Function

    Private Shared Function ConvertKind(u As String) As ColKind?
        Select Case u
            Case "BIT" : Return ColKind.Bit
            Case "INT", "SMALLINT", "TINYINT" : Return ColKind.Int
            Case "BIGINT" : Return ColKind.BigInt
            Case "FLOAT", "REAL" : Return ColKind.Float
            Case "MONEY" : Return ColKind.Money
            Case "DATETIME", "DATE", "SMALLDATETIME" : Return ColKind.DateTime
            Case "VARCHAR", "NVARCHAR", "CHAR", "NCHAR" : Return ColKind.NVarChar
        End Select
        Return Nothing
    End Function

    Private Sub RewriteSysObjects(t As List(Of Tok))
        Dim i = 0
        While i < t.Count
            If i + 2 < t.Count AndAlso t(i).IsName AndAlso t(i).Text.Equals("sys", StringComparison.OrdinalIgnoreCase) AndAlso t(i + 1).IsOp(".") AndAlso t(i + 2).IsName AndAlso t(i + 2).Text.Equals("objects", StringComparison.OrdinalIgnoreCase) Then
                t.RemoveRange(i, 3)
                ' In this stub, sys.objects lists only SQLite tables, gives every row type 'U' and
                ' puts the table name in object_id, unlike SQL Server, where sys.objects covers
                ' views, procedures and other objects and object_id is an integer.
                Dim objectsQuery = Tokenize("(SELECT name AS name, name AS object_id, 'U' AS type FROM sqlite_master WHERE type = 'table' AND substr(name, 1, 2) <> '__')")
                t.InsertRange(i, objectsQuery)
                i += objectsQuery.Count
                Continue While
            End If
            If i + 3 < t.Count AndAlso t(i).Isw("OBJECT_ID") AndAlso t(i + 1).IsOp("(") AndAlso t(i + 2).Kind = TK.Str Then
                Dim close = CloseParen(t, i + 1)
                Dim nm = TableExists(LastNamePart(t(i + 2).Text))
                t.RemoveRange(i, close - i + 1)
                ' OBJECT_ID here gives the table name as a string, or NULL, unlike SQL Server,
                ' which returns an integer object id and also finds objects that are not tables.
                t.Insert(i, If(nm Is Nothing, New Tok(TK.Word, "NULL"), New Tok(TK.Str, nm)))
            End If
            i += 1
        End While
    End Sub

    ''' <summary>"[dbo].[X]" or "dbo.X" or "X" → "X".</summary>
    Public Shared Function LastNamePart(s As String) As String
        Dim toks = Tokenize(s)
        Dim names = toks.Where(Function(x) x.IsName).ToList()
        If names.Count = 0 Then Return s
        Return names.Last().Text
    End Function

    Private Sub RewriteFunctions(t As List(Of Tok))
        Dim i = 0
        While i < t.Count - 1
            If t(i).Kind = TK.Word AndAlso t(i + 1).IsOp("(") AndAlso Not (i > 0 AndAlso t(i - 1).IsOp(".")) Then
                Select Case t(i).U
                    Case "ISNULL"
                        t(i) = New Tok(TK.Word, "IFNULL")
                        Dim close = CloseParen(t, i + 1)
                        Dim args = SplitTop(t.GetRange(i + 2, close - i - 2))
                        ' ISNULL(intcol,'') gives the int 0, and "= ''" after it compares with 0
                        If args.Count = 2 AndAlso args(1).Count = 1 AndAlso args(1)(0).Kind = TK.Str AndAlso args(1)(0).Text = "" AndAlso args(0).Count > 0 AndAlso args(0).Last().IsName AndAlso IsNumericColumn(args(0).Last().Text) Then
                            t(close - 1) = New Tok(TK.Num, "0")
                            If close + 2 < t.Count AndAlso t(close + 1).IsOp("=") AndAlso t(close + 2).Kind = TK.Str AndAlso t(close + 2).Text = "" Then t(close + 2) = New Tok(TK.Num, "0")
                        End If
                    Case "GETDATE" : t(i) = New Tok(TK.Word, "tsql_getdate")
                    Case "LEN" : t(i) = New Tok(TK.Word, "tsql_len")
                    Case "YEAR" : t(i) = New Tok(TK.Word, "tsql_year")
                    Case "MONTH" : t(i) = New Tok(TK.Word, "tsql_month")
                    Case "DAY" : t(i) = New Tok(TK.Word, "tsql_day")
                    Case "CONVERT"
                        Dim close = CloseParen(t, i + 1)
                        Dim args = SplitTop(t.GetRange(i + 2, close - i - 2))
                        If args.Count < 2 OrElse args(0).Count = 0 Then Throw New TSqlError(102, "Incorrect syntax near 'CONVERT'.")
                        Dim ty = args(0)(0).U
                        Dim o As New List(Of Tok)
                        Select Case ConvertKind(ty)
                            Case ColKind.Bit : o.Add(New Tok(TK.Word, "tsql_bit"))
                            Case ColKind.Int, ColKind.BigInt : o.Add(New Tok(TK.Word, "tsql_int"))
                            Case ColKind.Float, ColKind.Money : o.Add(New Tok(TK.Word, "tsql_float"))
                            Case ColKind.DateTime : o.Add(New Tok(TK.Word, "tsql_datetime"))
                            Case ColKind.NVarChar : o.Add(New Tok(TK.Word, "tsql_varchar"))
                            ' Any type that ConvertKind does not map, such as DECIMAL, NUMERIC or
                            ' UNIQUEIDENTIFIER, is refused with error 243 here, although SQL
                            ' Server accepts those types in CONVERT.
                            Case Else : Throw New TSqlError(243, "Type " & args(0)(0).Text & " is not a defined system type.")
                        End Select
                        o.Add(New Tok(TK.Op, "("))
                        o.AddRange(args(1))
                        If ConvertKind(ty) = ColKind.NVarChar Then
                            Dim n = If(args(0).Count >= 4 AndAlso args(0)(2).Kind = TK.Num, args(0)(2).Text, "30")
                            o.Add(New Tok(TK.Op, ",")) : o.Add(New Tok(TK.Num, n))
                            o.Add(New Tok(TK.Op, ",")) : o.AddRange(If(args.Count > 2, args(2), New List(Of Tok) From {New Tok(TK.Num, "0")}))
                        End If
                        o.Add(New Tok(TK.Op, ")"))
                        t.RemoveRange(i, close - i + 1)
                        t.InsertRange(i, o)
                        Continue While
                End Select
            End If
            ' @@TRANCOUNT becomes a fixed 1 or 0 from InTran, unlike SQL Server, where nested
            ' BEGIN TRAN statements raise the count past 1.
            If t(i).Kind = TK.Word AndAlso t(i).Text.Equals("@@TRANCOUNT", StringComparison.OrdinalIgnoreCase) Then t(i) = New Tok(TK.Num, If(InTran, "1", "0"))
            i += 1
        End While
        If t.Count > 0 AndAlso t.Last().Text.Equals("@@TRANCOUNT", StringComparison.OrdinalIgnoreCase) Then t(t.Count - 1) = New Tok(TK.Num, If(InTran, "1", "0"))
    End Sub

    ''' <summary>SELECT TOP n … becomes SELECT … LIMIT n at the end of that SELECT.</summary>
    Private Shared Sub RewriteTop(t As List(Of Tok))
        Dim i = 0
        While i < t.Count - 2
            If t(i).Isw("SELECT") Then
                Dim j = i + 1
                If t(j).Isw("DISTINCT", "ALL") Then j += 1
                If j < t.Count - 1 AndAlso t(j).Isw("TOP") Then
                    Dim nToks As List(Of Tok)
                    Dim endTop As Integer
                    If t(j + 1).IsOp("(") Then
                        endTop = CloseParen(t, j + 1)
                        nToks = t.GetRange(j + 2, endTop - j - 2)
                    Else
                        endTop = j + 1
                        nToks = New List(Of Tok) From {t(j + 1)}
                    End If
                    t.RemoveRange(j, endTop - j + 1)
                    ' end of this SELECT: the closing paren of its level or the end
                    Dim d = 0, e = j
                    While e < t.Count
                        If t(e).IsOp("(") Then d += 1
                        If t(e).IsOp(")") Then
                            If d = 0 Then Exit While
                            d -= 1
                        End If
                        e += 1
                    End While
                    Dim lim As New List(Of Tok) From {New Tok(TK.Word, "LIMIT")}
                    lim.AddRange(nToks)
                    t.InsertRange(e, lim)
                End If
            End If
            i += 1
        End While
    End Sub

    ''' <summary>'+' next to a string literal is T-SQL string concatenation.</summary>
    Private Shared Sub RewritePlus(t As List(Of Tok))
        For i = 1 To t.Count - 2
            ' Only a '+' next to a string literal becomes concatenation, so col1 + col2 on two
            ' character columns stays numeric addition in SQLite, unlike SQL Server, which
            ' concatenates them.
            If t(i).IsOp("+") AndAlso (t(i - 1).Kind = TK.Str OrElse t(i + 1).Kind = TK.Str) Then t(i) = New Tok(TK.Op, "||")
        Next
    End Sub

    ''' <summary>An explicit value for an IDENTITY column is refused, as with IDENTITY_INSERT OFF.</summary>
    Private Sub RewriteIdentityInsert(t As List(Of Tok))
        If t.Count < 4 OrElse Not t(0).Isw("INSERT") Then Return
        Dim k = If(t(1).Isw("INTO"), 2, 1)
        If k + 1 >= t.Count OrElse Not t(k).IsName Then Return
        Dim tbl = t(k).Text
        If Not t(k + 1).IsOp("(") Then Return
        Dim close = CloseParen(t, k + 1)
        Dim idc = IdentityColumn(tbl)
        If idc Is Nothing Then Return
        For q = k + 2 To close - 1
            If t(q).IsName AndAlso t(q).Text.Equals(idc, StringComparison.OrdinalIgnoreCase) Then
                ' The explicit value is always refused, since nothing here reads SET
                ' IDENTITY_INSERT ON, whereas SQL Server accepts the value once that setting is on
                ' for the table.
                Throw New TSqlError(544, "Cannot insert explicit value for identity column in table '" & tbl & "' when IDENTITY_INSERT is set to OFF.")
            End If
        Next
    End Sub

    ''' <summary>UPDATE T SET T.c = … FROM T a JOIN X b ON … → UPDATE T AS a SET c = … FROM X b WHERE …</summary>
    Private Shared Sub RewriteUpdate(t As List(Of Tok))
        Dim setAt = -1, fromAt = -1, whereAt = -1, d = 0
        For i = 0 To t.Count - 1
            If t(i).IsOp("(") Then d += 1
            If t(i).IsOp(")") Then d -= 1
            If d <> 0 Then Continue For
            If setAt < 0 AndAlso t(i).Isw("SET") Then setAt = i
            If setAt >= 0 AndAlso fromAt < 0 AndAlso t(i).Isw("FROM") Then fromAt = i
            If setAt >= 0 AndAlso whereAt < 0 AndAlso t(i).Isw("WHERE") Then whereAt = i
        Next
        If setAt < 0 Then Return
        Dim target = t(1).Text
        Dim setEnd = If(fromAt >= 0, fromAt, If(whereAt >= 0, whereAt, t.Count))
        ' strip qualifiers of the assigned columns
        Dim assigns = SplitTop(t.GetRange(setAt + 1, setEnd - setAt - 1))
        Dim newSet As New List(Of Tok)
        For k = 0 To assigns.Count - 1
            Dim a = assigns(k)
            Dim eq = a.FindIndex(Function(x) x.IsOp("="))
            If eq > 1 Then a.RemoveRange(0, eq - 1)
            If k > 0 Then newSet.Add(New Tok(TK.Op, ","))
            newSet.AddRange(a)
        Next
        If fromAt < 0 OrElse (whereAt >= 0 AndAlso whereAt < fromAt) Then
            t.RemoveRange(setAt + 1, setEnd - setAt - 1)
            t.InsertRange(setAt + 1, newSet)
            Return
        End If
        Dim fromEnd = If(whereAt > fromAt, whereAt, t.Count)
        Dim fr = t.GetRange(fromAt + 1, fromEnd - fromAt - 1)
        Dim wh = If(whereAt > fromAt, t.GetRange(whereAt + 1, t.Count - whereAt - 1), New List(Of Tok))
        ' first table of FROM
        Dim p = 0
        Dim firstName = fr(0).Text
        p = 1
        If p < fr.Count AndAlso fr(p).Isw("AS") Then p += 1
        Dim firstAlias As String = Nothing
        If p < fr.Count AndAlso fr(p).IsName AndAlso Not fr(p).Isw("INNER", "JOIN", "LEFT", "CROSS") Then firstAlias = fr(p).Text : p += 1
        Dim o As New List(Of Tok) From {t(0), t(1)}
        If Not (firstName.Equals(target, StringComparison.OrdinalIgnoreCase) OrElse (firstAlias IsNot Nothing AndAlso firstAlias.Equals(target, StringComparison.OrdinalIgnoreCase))) Then
            o.AddRange(t.GetRange(2, setAt - 2))
            o.Add(t(setAt)) : o.AddRange(newSet)
            o.Add(New Tok(TK.Word, "FROM")) : o.AddRange(fr)
            If wh.Count > 0 Then o.Add(New Tok(TK.Word, "WHERE")) : o.AddRange(wh)
        Else
            If firstAlias IsNot Nothing Then o.Add(New Tok(TK.Word, "AS")) : o.Add(New Tok(TK.QIdent, firstAlias))
            o.Add(t(setAt)) : o.AddRange(newSet)
            ' the joined tables become the FROM, their ON conditions the WHERE
            Dim rest = fr.GetRange(p, fr.Count - p)
            Dim tables As New List(Of Tok)
            Dim conds As New List(Of List(Of Tok))
            Dim q = 0
            While q < rest.Count
                If rest(q).Isw("INNER", "JOIN") Then
                    If rest(q).Isw("INNER") Then q += 1
                    q += 1
                    Dim onAt = q
                    While onAt < rest.Count AndAlso Not rest(onAt).Isw("ON") : onAt += 1 : End While
                    If tables.Count > 0 Then tables.Add(New Tok(TK.Op, ","))
                    tables.AddRange(rest.GetRange(q, onAt - q))
                    Dim ce = onAt + 1
                    Dim dd = 0
                    While ce < rest.Count
                        If rest(ce).IsOp("(") Then dd += 1
                        If rest(ce).IsOp(")") Then dd -= 1
                        If dd = 0 AndAlso rest(ce).Isw("INNER", "JOIN") Then Exit While
                        ce += 1
                    End While
                    conds.Add(rest.GetRange(onAt + 1, ce - onAt - 1))
                    q = ce
                ElseIf rest(q).IsOp(",") Then
                    q += 1
                    Dim ce = q
                    While ce < rest.Count AndAlso Not rest(ce).Isw("INNER", "JOIN") AndAlso Not rest(ce).IsOp(",") : ce += 1 : End While
                    If tables.Count > 0 Then tables.Add(New Tok(TK.Op, ","))
                    tables.AddRange(rest.GetRange(q, ce - q))
                    q = ce
                Else
                    ' Only INNER JOIN, JOIN and comma-separated tables are handled, so LEFT JOIN
                    ' or CROSS JOIN in an UPDATE's FROM gives error 102 here, although SQL Server
                    ' accepts them.
                    Throw New TSqlError(102, "Incorrect syntax near '" & rest(q).Text & "'.")
                End If
            End While
            If tables.Count > 0 Then o.Add(New Tok(TK.Word, "FROM")) : o.AddRange(tables)
            If wh.Count > 0 Then conds.Add(wh)
            For k = 0 To conds.Count - 1
                o.Add(New Tok(TK.Word, If(k = 0, "WHERE", "AND")))
                o.Add(New Tok(TK.Op, "(")) : o.AddRange(conds(k)) : o.Add(New Tok(TK.Op, ")"))
            Next
        End If
        t.Clear() : t.AddRange(o)
    End Sub

    ''' <summary>WITH c AS (SELECT … FROM base …) UPDATE c SET x = y → an UPDATE of base through the rowid.</summary>
    Private Shared Sub RewriteCteUpdate(t As List(Of Tok))
        If t.Count < 5 OrElse Not t(2).Isw("AS") OrElse Not t(3).IsOp("(") Then Return
        Dim close = CloseParen(t, 3)
        If close + 2 >= t.Count OrElse Not t(close + 1).Isw("UPDATE") Then Return
        Dim cte = t(1).Text
        Dim body = t.GetRange(4, close - 4)
        Dim fromAt = -1, d = 0
        For i = 0 To body.Count - 1
            If body(i).IsOp("(") Then d += 1
            If body(i).IsOp(")") Then d -= 1
            If d = 0 AndAlso body(i).Isw("FROM") Then fromAt = i : Exit For
        Next
        If fromAt < 0 OrElse Not body(0).Isw("SELECT") Then Return
        Dim baseName = body(fromAt + 1).Text
        Dim newBody As New List(Of Tok) From {body(0)}
        newBody.AddRange(Tokenize("[" & baseName & "].rowid AS __rid,"))
        newBody.AddRange(body.GetRange(1, body.Count - 1))
        Dim upd = t.GetRange(close + 2, t.Count - close - 2)   ' after "UPDATE": name SET …
        If Not upd(0).Text.Equals(cte, StringComparison.OrdinalIgnoreCase) Then Return
        Dim o As New List(Of Tok)
        o.AddRange(Tokenize("WITH [" & cte & "] AS MATERIALIZED ("))
        o.AddRange(newBody)
        o.Add(New Tok(TK.Op, ")"))
        o.AddRange(Tokenize("UPDATE [" & baseName & "]"))
        Dim whereAt = upd.FindIndex(Function(x) x.Isw("WHERE"))
        Dim setPart = If(whereAt > 0, upd.GetRange(1, whereAt - 1), upd.GetRange(1, upd.Count - 1))
        o.AddRange(setPart)
        o.AddRange(Tokenize("FROM [" & cte & "] WHERE [" & cte & "].__rid = [" & baseName & "].rowid"))
        If whereAt > 0 Then
            o.Add(New Tok(TK.Word, "AND")) : o.Add(New Tok(TK.Op, "("))
            o.AddRange(upd.GetRange(whereAt + 1, upd.Count - whereAt - 1))
            o.Add(New Tok(TK.Op, ")"))
        End If
        t.Clear() : t.AddRange(o)
    End Sub
End Class
