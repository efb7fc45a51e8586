' Stands in for SQL Server's T-SQL parser: turns the T-SQL that the project sends into SQLite SQL.
' It knows only the constructs the project uses.
Imports System.Globalization
Imports System.Text.RegularExpressions

Public Enum TK
    Word
    QIdent
    Str
    Num
    Op
End Enum

Public Class Tok
    Public Kind As TK
    Public Text As String
    Public Sub New(k As TK, t As String)
        Kind = k : Text = t
    End Sub
    Public ReadOnly Property U As String
        Get
            Return If(Kind = TK.Word, Text.ToUpperInvariant(), "")
        End Get
    End Property
    Public Function Isw(ParamArray words As String()) As Boolean
        Return Kind = TK.Word AndAlso words.Contains(Text.ToUpperInvariant())
    End Function
    Public Function IsOp(s As String) As Boolean
        Return Kind = TK.Op AndAlso Text = s
    End Function
    ''' <summary>An identifier (plain or bracketed), its name.</summary>
    Public ReadOnly Property IsName As Boolean
        Get
            Return Kind = TK.Word OrElse Kind = TK.QIdent
        End Get
    End Property
    Public Overrides Function ToString() As String
        Return Text
    End Function
End Class

''' <summary>What the select list tells about a result column: its name when it has none, a type from CONVERT.</summary>
Public Class ColHint
    Public Unnamed As Boolean
    Public Kind As ColKind?
End Class

Public Module Translator
    Public ReadOnly Inv As CultureInfo = CultureInfo.InvariantCulture

    Public Function Tokenize(sql As String) As List(Of Tok)
        Dim l As New List(Of Tok)
        Dim i = 0, n = sql.Length
        While i < n
            Dim c = sql(i)
            If Char.IsWhiteSpace(c) Then
                i += 1
            ElseIf c = "-"c AndAlso i + 1 < n AndAlso sql(i + 1) = "-"c Then
                While i < n AndAlso sql(i) <> vbLf : i += 1 : End While
            ElseIf c = "/"c AndAlso i + 1 < n AndAlso sql(i + 1) = "*"c Then
                Dim e = sql.IndexOf("*/", i + 2, StringComparison.Ordinal)
                i = If(e < 0, n, e + 2)
            ElseIf c = "'"c OrElse ((c = "N"c OrElse c = "n"c) AndAlso i + 1 < n AndAlso sql(i + 1) = "'"c) Then
                If c <> "'"c Then i += 1
                Dim sb As New StringBuilder
                i += 1
                Do
                    If i >= n Then Throw New TSqlError(105, "Unclosed quotation mark after the character string '" & sb.ToString() & "'.")
                    If sql(i) = "'"c Then
                        If i + 1 < n AndAlso sql(i + 1) = "'"c Then
                            sb.Append("'"c) : i += 2
                        Else
                            i += 1 : Exit Do
                        End If
                    Else
                        sb.Append(sql(i)) : i += 1
                    End If
                Loop
                l.Add(New Tok(TK.Str, sb.ToString()))
            ElseIf c = "["c Then
                Dim sb As New StringBuilder
                i += 1
                ' An unclosed [ simply runs to the end of the text, where SQL Server would raise
                ' an error.
                While i < n
                    If sql(i) = "]"c Then
                        If i + 1 < n AndAlso sql(i + 1) = "]"c Then
                            sb.Append("]"c) : i += 2 : Continue While
                        End If
                        i += 1 : Exit While
                    End If
                    sb.Append(sql(i)) : i += 1
                End While
                l.Add(New Tok(TK.QIdent, sb.ToString()))
            ElseIf c = """"c Then
                ' Double-quoted text is always an identifier, and a doubled "" is not read as one
                ' quote. SQL Server makes it an identifier only under QUOTED_IDENTIFIER ON, and it
                ' unescapes doubled quotes.
                Dim e = sql.IndexOf(""""c, i + 1)
                If e < 0 Then e = n
                l.Add(New Tok(TK.QIdent, sql.Substring(i + 1, e - i - 1)))
                i = e + 1
            ElseIf Char.IsDigit(c) OrElse (c = "."c AndAlso i + 1 < n AndAlso Char.IsDigit(sql(i + 1)) AndAlso Not (l.Count > 0 AndAlso l.Last().IsName)) Then
                Dim s = i
                If c = "0"c AndAlso i + 1 < n AndAlso (sql(i + 1) = "x"c OrElse sql(i + 1) = "X"c) Then
                    i += 2
                    While i < n AndAlso Uri.IsHexDigit(sql(i)) : i += 1 : End While
                Else
                    While i < n AndAlso Char.IsDigit(sql(i)) : i += 1 : End While
                    If i < n AndAlso sql(i) = "."c Then
                        i += 1
                        While i < n AndAlso Char.IsDigit(sql(i)) : i += 1 : End While
                    End If
                    If i + 1 < n AndAlso (sql(i) = "e"c OrElse sql(i) = "E"c) AndAlso (Char.IsDigit(sql(i + 1)) OrElse ((sql(i + 1) = "-"c OrElse sql(i + 1) = "+"c) AndAlso i + 2 < n AndAlso Char.IsDigit(sql(i + 2)))) Then
                        i += 2
                        While i < n AndAlso Char.IsDigit(sql(i)) : i += 1 : End While
                    End If
                End If
                l.Add(New Tok(TK.Num, sql.Substring(s, i - s)))
            ElseIf Char.IsLetter(c) OrElse c = "_"c OrElse c = "@"c OrElse c = "#"c Then
                Dim s = i
                While i < n AndAlso (Char.IsLetterOrDigit(sql(i)) OrElse "_@#$".Contains(sql(i))) : i += 1 : End While
                l.Add(New Tok(TK.Word, sql.Substring(s, i - s)))
            Else
                Dim two = If(i + 1 < n, sql.Substring(i, 2), "")
                If {"<>", "<=", ">=", "!=", "!<", "!>", "||"}.Contains(two) Then
                    l.Add(New Tok(TK.Op, two)) : i += 2
                Else
                    l.Add(New Tok(TK.Op, c.ToString())) : i += 1
                End If
            End If
        End While
        Return l
    End Function

    Public Function Emit(toks As IEnumerable(Of Tok)) As String
        Dim sb As New StringBuilder
        Dim prev As Tok = Nothing
        For Each t In toks
            Dim glue = prev IsNot Nothing AndAlso (t.IsOp(".") OrElse prev.IsOp(".") OrElse (t.IsOp("(") AndAlso prev.Kind = TK.Word) OrElse t.IsOp(",") OrElse t.IsOp(")") OrElse prev.IsOp("("))
            If sb.Length > 0 AndAlso Not glue Then sb.Append(" "c)
            Select Case t.Kind
                Case TK.Str : sb.Append("'"c).Append(t.Text.Replace("'", "''")).Append("'"c)
                Case TK.QIdent
                    If t.Text.Contains("]") Then sb.Append(""""c).Append(t.Text.Replace("""", """""")).Append(""""c) Else sb.Append("["c).Append(t.Text).Append("]"c)
                Case Else : sb.Append(t.Text)
            End Select
            prev = t
        Next
        Return sb.ToString()
    End Function

    Private ReadOnly Starters As New HashSet(Of String) From {"SELECT", "INSERT", "UPDATE", "DELETE", "SET", "EXEC", "EXECUTE", "IF", "ELSE", "CREATE", "DROP", "ALTER", "DBCC", "BACKUP", "RESTORE", "DECLARE", "PRINT", "TRUNCATE", "WITH", "USE", "BEGIN", "END"}

    ''' <summary>Splits a batch into statements the way T-SQL reads them: at ';' or where a new statement's keyword starts.</summary>
    Public Function SplitStatements(toks As List(Of Tok)) As List(Of List(Of Tok))
        Dim res As New List(Of List(Of Tok))
        Dim cur As New List(Of Tok)
        Dim depth = 0, caseDepth = 0
        Dim verbSeen = False, setSeen = False
        For i = 0 To toks.Count - 1
            Dim t = toks(i)
            If t.IsOp(";") AndAlso depth = 0 Then
                If cur.Count > 0 Then res.Add(cur)
                cur = New List(Of Tok) : verbSeen = False : setSeen = False : caseDepth = 0
                Continue For
            End If
            If t.IsOp("(") Then depth += 1
            If t.IsOp(")") Then depth -= 1
            Dim u = t.U
            If u = "CASE" Then caseDepth += 1
            If depth = 0 AndAlso cur.Count > 0 AndAlso Starters.Contains(u) Then
                Dim first = cur(0).U
                Dim prev = cur.Last()
                Dim cont = False
                Select Case u
                    Case "END"
                        If caseDepth > 0 Then caseDepth -= 1 : cont = True
                    Case "SELECT"
                        cont = prev.Isw("UNION", "ALL", "EXCEPT", "INTERSECT") OrElse first = "INSERT" OrElse (first = "WITH" AndAlso Not verbSeen)
                        If first = "WITH" Then verbSeen = True
                    Case "UPDATE", "DELETE", "INSERT"
                        cont = (first = "WITH" AndAlso Not verbSeen)
                        If cont Then verbSeen = True
                    Case "SET"
                        cont = (first = "UPDATE" OrElse (first = "WITH" AndAlso verbSeen)) AndAlso Not setSeen
                        If cont Then setSeen = True
                    Case "WITH"
                        cont = Not (i + 2 < toks.Count AndAlso toks(i + 1).IsName AndAlso (toks(i + 2).Isw("AS") OrElse toks(i + 2).IsOp("(")))
                    Case "DROP"
                        cont = (first = "ALTER")
                    Case "ELSE"
                        cont = caseDepth > 0
                    Case "BEGIN"
                        cont = False
                End Select
                If Not cont Then
                    res.Add(cur)
                    cur = New List(Of Tok) : verbSeen = False : setSeen = False : caseDepth = If(u = "CASE", 1, 0)
                End If
            ElseIf u = "END" AndAlso caseDepth > 0 Then
                caseDepth -= 1
            ElseIf cur.Count = 0 Then
                verbSeen = False : setSeen = False
            End If
            If cur.Count = 0 AndAlso u = "UPDATE" Then setSeen = False
            cur.Add(t)
        Next
        If cur.Count > 0 Then res.Add(cur)
        Return res
    End Function

    ''' <summary>Index of the token closing the parenthesis opened at 'open'.</summary>
    Public Function CloseParen(t As List(Of Tok), open As Integer) As Integer
        Dim d = 0
        For i = open To t.Count - 1
            If t(i).IsOp("(") Then d += 1
            If t(i).IsOp(")") Then
                d -= 1
                If d = 0 Then Return i
            End If
        Next
        Throw New TSqlError(102, "Incorrect syntax near '('.")
    End Function

    ''' <summary>Splits a token range on top-level commas.</summary>
    Public Function SplitTop(t As List(Of Tok), Optional sep As String = ",") As List(Of List(Of Tok))
        Dim res As New List(Of List(Of Tok))
        Dim cur As New List(Of Tok)
        Dim d = 0
        For Each x In t
            If x.IsOp("(") Then d += 1
            If x.IsOp(")") Then d -= 1
            If d = 0 AndAlso x.IsOp(sep) Then
                res.Add(cur) : cur = New List(Of Tok)
            Else
                cur.Add(x)
            End If
        Next
        res.Add(cur)
        Return res
    End Function

    ' ---- date literals, read as an Italian login (DATEFORMAT dmy) reads them ----
    Private ReadOnly ReTime As String = "(?:[ T](\d{1,2})[:.](\d{2})(?:[:.](\d{2})(?:[.,](\d{1,3}))?)?)?"
    Private ReadOnly ReYmd8 As New Regex("^(\d{4})(\d{2})(\d{2})" & ReTime & "$")
    Private ReadOnly ReIso As New Regex("^(\d{4})-(\d{1,2})-(\d{1,2})" & ReTime & "$")
    Private ReadOnly ReDmy As New Regex("^(\d{1,2})[/.-](\d{1,2})[/.-](\d{4})" & ReTime & "$")
    Public Const Canon As String = "yyyy-MM-dd HH:mm:ss.fff"
    Private ReadOnly ReCanon As New Regex("^\d{4}-\d{2}-\d{2} \d{2}:\d{2}:\d{2}\.\d{3}$")

    Public Function IsCanonDate(s As String) As Boolean
        Return ReCanon.IsMatch(s)
    End Function

    Public Function OutOfRange() As TSqlError
        Return New TSqlError(242, "The conversion of a varchar data type to a datetime data type resulted in an out-of-range value.")
    End Function

    Private Function Build(y As Integer, mo As Integer, d As Integer, m As Match, first As Integer, ByRef res As Date) As Boolean
        If y < 1753 OrElse mo < 1 OrElse mo > 12 OrElse d < 1 OrElse d > Date.DaysInMonth(y, mo) Then Return False
        res = New Date(y, mo, d)
        If m.Groups(first).Success Then
            Dim h = CInt(m.Groups(first).Value), mi = CInt(m.Groups(first + 1).Value)
            Dim s = If(m.Groups(first + 2).Success, CInt(m.Groups(first + 2).Value), 0)
            If h > 23 OrElse mi > 59 OrElse s > 59 Then Return False
            res = res.AddHours(h).AddMinutes(mi).AddSeconds(s)
            ' Milliseconds are kept as written, whereas SQL Server's datetime rounds them to steps
            ' of .000, .003 or .007 seconds.
            If m.Groups(first + 3).Success Then res = res.AddMilliseconds(CInt(m.Groups(first + 3).Value.PadRight(3, "0"c)))
        End If
        Return True
    End Function

    ''' <summary>Reads a string as SQL Server reads it into datetime under DATEFORMAT dmy.
    ''' Returns 0 when it is no date form, 1 when read, 2 when it is a date form out of range.</summary>
    Public Function ReadDate(s As String, ByRef res As Date, Optional allow8 As Boolean = True) As Integer
        s = s.Trim()
        If IsCanonDate(s) Then
            res = Date.ParseExact(s, Canon, Inv) : Return 1
        End If
        Dim m = ReYmd8.Match(s)
        If m.Success Then
            If Not allow8 Then Return 0
            Return If(Build(CInt(m.Groups(1).Value), CInt(m.Groups(2).Value), CInt(m.Groups(3).Value), m, 4, res), 1, 0)
        End If
        m = ReIso.Match(s)
        If m.Success Then
            If s.Contains("T"c) Then Return If(Build(CInt(m.Groups(1).Value), CInt(m.Groups(2).Value), CInt(m.Groups(3).Value), m, 4, res), 1, 2)
            ' dmy: the ISO-looking form is read year-day-month
            Return If(Build(CInt(m.Groups(1).Value), CInt(m.Groups(3).Value), CInt(m.Groups(2).Value), m, 4, res), 1, 2)
        End If
        m = ReDmy.Match(s)
        If m.Success Then
            Return If(Build(CInt(m.Groups(3).Value), CInt(m.Groups(2).Value), CInt(m.Groups(1).Value), m, 4, res), 1, 2)
        End If
        ' Month names, AM/PM times and two-digit years fall through here as no date, though SQL
        ' Server's conversion to datetime reads them.
        Return 0
    End Function

    Public Function CanonOf(d As Date) As String
        Return d.ToString(Canon, Inv)
    End Function

    ''' <summary>A string parameter or literal: date forms become the stored datetime text.</summary>
    Public Function NormalizeString(s As String, allow8 As Boolean) As String
        Dim d As Date
        Select Case ReadDate(s, d, allow8)
            Case 1 : Return CanonOf(d)
            Case 2 : Throw OutOfRange()
        End Select
        Return s
    End Function
End Module
