' Stands in for SQL Server's connection handling: PRELOGIN, LOGIN7, SQL Batch, RPC (sp_executesql),
' transaction-manager requests, bulk load and attention, for one client connection.
Imports System.Net.Sockets

Public Class Session
    Private ReadOnly _ch As TdsChannel
    Private ReadOnly _client As TcpClient
    Private ReadOnly _ctx As SqlContext
    Private _tranId As Long = 0
    Private _loginDb As String
    Private Shared _nextTran As Long = 1

    Public Sub New(client As TcpClient, engine As Engine)
        _client = client
        _ch = New TdsChannel(client.GetStream())
        _ctx = New SqlContext(engine)
    End Sub

    Public Sub Run()
        Try
            Do
                Dim m = _ch.ReadMessage()
                If m Is Nothing Then Exit Do
                ' a pooled connection taken again: back to the login's database, as sp_reset_connection does
                If (m.Status And &H18) <> 0 AndAlso _loginDb IsNot Nothing Then
                    If _ctx.InTran Then _ctx.RollbackTran()
                    If Not _ctx.DbName.Equals(_loginDb, StringComparison.OrdinalIgnoreCase) Then _ctx.Use(_loginDb)
                    _ctx.FmtOnly = False
                End If
                Select Case m.Type
                    Case &H12 : Prelogin()
                    Case &H10 : Login(m.Data)
                    Case &H1 : Batch(m.Data)
                    Case &H3 : Rpc(m.Data)
                    Case &HE : Tm(m.Data)
                    Case &H7 : Bulk(m.Data)
                    Case &H6
                        Dim w As New TdsWriter
                        Done(w, &HFD, DoneAttn, 0, 0)
                        Send(w)
                End Select
            Loop
        Catch ex As IOException
        Catch ex As ObjectDisposedException
        Catch ex As Exception
            Console.Error.WriteLine("session: " & ex.ToString())
        Finally
            Try
                If _ctx.InTran Then _ctx.RollbackTran()
            Catch
            End Try
            _ctx.Close()
            _client.Close()
        End Try
    End Sub

    Private Sub Send(w As TdsWriter)
        _ch.Send(&H4, w.ToArray())
    End Sub

    Private Sub Prelogin()
        Dim w As New TdsWriter
        ' option tokens: VERSION, ENCRYPTION, INSTOPT, THREADID, MARS, terminator
        Dim lens = {6, 1, 1, 0, 1}
        Dim off = 5 * 5 + 1
        For i = 0 To 4
            w.B(i) : w.B(off >> 8) : w.B(off) : w.B(lens(i) >> 8) : w.B(lens(i))
            off += lens(i)
        Next
        w.B(&HFF)
        w.Bytes({11, 0, &HC, &H1C, 0, 0})
        w.B(2)   ' ENCRYPT_NOT_SUP
        w.B(0)
        w.B(0)
        _ch.Send(&H4, w.ToArray())
    End Sub

    Private Sub Login(d As Byte())
        Dim r As New TdsReader(d)
        Dim pk = BitConverter.ToInt32(d, 8)
        Dim field = Function(off As Integer) As String
                        Dim o = BitConverter.ToUInt16(d, off), n = BitConverter.ToUInt16(d, off + 2)
                        Return Encoding.Unicode.GetString(d, o, n * 2)
                    End Function
        Dim user = field(40)
        Dim db = field(68)
        If db = "" Then db = "master"
        Dim w As New TdsWriter
        ' Only the user name is checked, and only sa is let in. The password in the LOGIN7 record
        ' is never read, whereas SQL Server authenticates the login's password.
        If Not user.Equals("sa", StringComparison.OrdinalIgnoreCase) Then
            Message(w, &HAA, 18456, 14, "Login failed for user '" & user & "'.", Engine.ServerName)
            Done(w, &HFD, DoneError, 0, 0)
            Send(w) : Return
        End If
        Try
            _ctx.Use(db)
        Catch ex As TSqlError
            Message(w, &HAA, 4060, 11, "Cannot open database """ & db & """ requested by the login. The login failed.", Engine.ServerName)
            Message(w, &HAA, 18456, 14, "Login failed for user '" & user & "'.", Engine.ServerName)
            Done(w, &HFD, DoneError, 0, 0)
            Send(w) : Return
        End Try
        _loginDb = _ctx.DbName
        EnvChange(w, 1, _ctx.DbName, "master")
        Message(w, &HAB, 5701, 0, "Changed database context to '" & _ctx.DbName & "'.", Engine.ServerName)
        EnvChangeBytes(w, 7, Tokens.Collation, New Byte() {})
        EnvChange(w, 2, "Italiano", "us_english")
        Message(w, &HAB, 5703, 0, "Changed language setting to Italiano.", Engine.ServerName)
        LoginAck(w)
        If pk >= 512 AndAlso pk <= 32767 Then
            EnvChange(w, 4, pk.ToString(), "4096")
        End If
        Done(w, &HFD, 0, 0, 0)
        Send(w)
        If pk >= 512 AndAlso pk <= 32767 Then _ch.PacketSize = pk
    End Sub

    ''' <summary>Writes the outcome of a batch: rowsets, counts, messages, and the error as an ERROR token.</summary>
    Private Sub WriteResults(w As TdsWriter, br As BatchResult, inProc As Boolean)
        Dim doneTok = If(inProc, &HFF, &HFD)
        For i = 0 To br.Results.Count - 1
            Dim r = br.Results(i)
            For Each m In r.Infos
                Message(w, &HAB, 0, 0, m, Engine.ServerName)
            Next
            If r.Cols IsNot Nothing Then
                ColMetadata(w, r.Cols)
                For Each row In r.Rows
                    WriteRow(w, r.Cols, row)
                Next
                r.Count = r.Rows.Count
            End If
            Dim last = (i = br.Results.Count - 1) AndAlso br.Err Is Nothing AndAlso Not inProc
            Dim st = If(last, 0, DoneMore) Or If(r.Count >= 0, DoneCount, 0)
            Done(w, doneTok, st, If(r.Cols IsNot Nothing, &HC1, 0), Math.Max(r.Count, 0))
        Next
        If br.Err IsNot Nothing Then
            Message(w, &HAA, br.Err.Number, br.Err.Severity, br.Err.Message, Engine.ServerName)
            If Not inProc Then Done(w, &HFD, DoneError, 0, 0)
        ElseIf br.Results.Count = 0 AndAlso Not inProc Then
            Done(w, &HFD, 0, 0, 0)
        End If
    End Sub

    Private Sub Batch(d As Byte())
        Dim r As New TdsReader(d)
        r.SkipAllHeaders()
        Dim text = Encoding.Unicode.GetString(d, r.Pos, d.Length - r.Pos)
        Dim w As New TdsWriter
        Dim t = text.TrimStart()
        If t.StartsWith("insert bulk", StringComparison.OrdinalIgnoreCase) Then
            Try
                _ctx.SetBulk(t)
                Done(w, &HFD, 0, 0, 0)
            Catch ex As Exception
                Dim e = SqlContext.MapError(ex)
                Message(w, &HAA, e.Number, e.Severity, e.Message, Engine.ServerName)
                Done(w, &HFD, DoneError, 0, 0)
            End Try
            Send(w) : Return
        End If
        Dim br = _ctx.ExecuteBatch(text, Nothing)
        WriteResults(w, br, False)
        Send(w)
    End Sub

    Private Sub Rpc(d As Byte())
        Dim r As New TdsReader(d)
        r.SkipAllHeaders()
        Dim nl = r.U16()
        Dim procId = -1
        Dim procName As String = Nothing
        If nl = &HFFFF Then procId = r.U16() Else procName = r.UStr(nl)
        r.U16()   ' option flags
        Dim vals As New List(Of Object)
        Dim names As New List(Of String)
        Dim w As New TdsWriter
        Try
            While Not r.Eof
                If r.Data(r.Pos) = &H80 OrElse r.Data(r.Pos) = &HFF Then Exit While
                Dim name = r.BVarChar()
                ' The parameter status byte is discarded, so OUTPUT parameters never come back as
                ' RETURNVALUE tokens, as SQL Server sends them.
                r.B()   ' status
                Dim ti = ReadTypeInfo(r)
                names.Add(name.ToLowerInvariant())
                vals.Add(ReadValue(r, ti))
            End While
            Dim br As BatchResult
            If procId = 10 OrElse (procName IsNot Nothing AndAlso procName.EndsWith("sp_executesql", StringComparison.OrdinalIgnoreCase)) Then
                Dim ps As New Dictionary(Of String, Object)(StringComparer.OrdinalIgnoreCase)
                For i = 2 To vals.Count - 1
                    ps(names(i)) = vals(i)
                Next
                br = _ctx.ExecuteBatch(CStr(vals(0)), ps)
            ElseIf procName IsNot Nothing Then
                Dim ps As New Dictionary(Of String, Object)(StringComparer.OrdinalIgnoreCase)
                For i = 0 To vals.Count - 1
                    ps(names(i)) = vals(i)
                Next
                br = _ctx.ExecuteBatch("EXEC " & procName, ps)
            Else
                br = New BatchResult With {.Err = New TSqlError(2812, "Could not find stored procedure id " & procId & ".")}
            End If
            WriteResults(w, br, True)
            w.B(&H79) : w.I32(If(br.Err Is Nothing, 0, 1))
            Done(w, &HFE, If(br.Err Is Nothing, 0, DoneError), &HE0, 0)
        Catch ex As Exception
            w = New TdsWriter
            Dim e = SqlContext.MapError(ex)
            Message(w, &HAA, e.Number, e.Severity, e.Message, Engine.ServerName)
            Done(w, &HFE, DoneError, &HE0, 0)
        End Try
        Send(w)
    End Sub

    Private Sub Tm(d As Byte())
        Dim r As New TdsReader(d)
        r.SkipAllHeaders()
        Dim type = r.U16()
        Dim w As New TdsWriter
        Try
            ' Only begin (5), commit (7) and rollback (8) are acted on. The isolation level,
            ' transaction name and flags that follow the request type are never read, and any
            ' other request type gets a plain DONE. SQL Server honours all of these.
            Select Case type
                Case 5
                    _ctx.BeginTran()
                    _tranId = Threading.Interlocked.Increment(_nextTran)
                    EnvChangeBytes(w, 8, BitConverter.GetBytes(_tranId), New Byte() {})
                Case 7
                    _ctx.CommitTran()
                    EnvChangeBytes(w, 9, New Byte() {}, BitConverter.GetBytes(_tranId))
                Case 8
                    _ctx.RollbackTran()
                    EnvChangeBytes(w, 10, New Byte() {}, BitConverter.GetBytes(_tranId))
            End Select
            Done(w, &HFD, 0, 0, 0)
        Catch ex As Exception
            Dim e = SqlContext.MapError(ex)
            Message(w, &HAA, e.Number, e.Severity, e.Message, Engine.ServerName)
            Done(w, &HFD, DoneError, 0, 0)
        End Try
        Send(w)
    End Sub

    Private Sub Bulk(d As Byte())
        Dim r As New TdsReader(d)
        Dim w As New TdsWriter
        Try
            If r.B() <> &H81 Then Throw New TSqlError(4815, "Received an invalid column length from the bcp client.")
            Dim n = r.U16()
            Dim types As New List(Of TypeInfo)
            For i = 0 To n - 1
                r.U32() : r.U16()
                Dim ti = ReadTypeInfo(r)
                If ti.Type = &H23 OrElse ti.Type = &H63 OrElse ti.Type = &H22 Then
                    Dim parts = r.B()
                    For p = 1 To parts
                        r.UStr(r.U16())
                    Next
                End If
                r.BVarChar()
                types.Add(ti)
            Next
            Dim rows As New List(Of Object())
            While Not r.Eof
                Dim tok = r.B()
                If tok = &HD1 Then
                    Dim row(n - 1) As Object
                    For i = 0 To n - 1
                        row(i) = ReadValue(r, types(i))
                    Next
                    rows.Add(row)
                Else
                    Exit While
                End If
            End While
            Dim cnt = _ctx.BulkInsert(rows)
            Done(w, &HFD, DoneCount, 0, cnt)
        Catch ex As Exception
            Dim e = SqlContext.MapError(ex)
            Message(w, &HAA, e.Number, e.Severity, e.Message, Engine.ServerName)
            Done(w, &HFD, DoneError, 0, 0)
        End Try
        Send(w)
    End Sub
End Class
