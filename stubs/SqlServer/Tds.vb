' Stands in for Microsoft SQL Server's network side: TDS 7.4 packets and tokens as Mono 6.8's
' System.Data.SqlClient (corefx managed SNI) sends and reads them.
Imports System.Net.Sockets

Public Class TdsMessage
    Public Type As Byte
    Public Status As Byte
    Public Data As Byte()
End Class

''' <summary>Reads whole messages (packets up to EOM) and writes replies split into packets.</summary>
Public Class TdsChannel
    Private ReadOnly _s As Stream
    Public PacketSize As Integer = 4096

    Public Sub New(s As Stream)
        _s = s
    End Sub

    Private Function ReadExact(buf As Byte(), count As Integer) As Boolean
        Dim got = 0
        While got < count
            Dim n = _s.Read(buf, got, count - got)
            If n <= 0 Then Return False
            got += n
        End While
        Return True
    End Function

    Public Function ReadMessage() As TdsMessage
        Dim ms As New MemoryStream
        Dim hdr(7) As Byte
        Dim typ As Byte, st As Byte, all As Byte = 0
        Do
            If Not ReadExact(hdr, 8) Then Return Nothing
            typ = hdr(0) : st = hdr(1) : all = all Or st
            Dim len = (CInt(hdr(2)) << 8) Or hdr(3)
            If len > 8 Then
                Dim body(len - 9) As Byte
                If Not ReadExact(body, len - 8) Then Return Nothing
                ms.Write(body, 0, len - 8)
            End If
        Loop Until (st And 1) = 1
        Return New TdsMessage With {.Type = typ, .Status = all, .Data = ms.ToArray()}
    End Function

    Public Sub Send(type As Byte, data As Byte())
        Dim max = PacketSize - 8
        Dim pos = 0
        Dim id As Byte = 1
        Do
            Dim n = Math.Min(max, data.Length - pos)
            Dim last = (pos + n >= data.Length)
            Dim pk(n + 7) As Byte
            pk(0) = type
            pk(1) = If(last, CByte(1), CByte(0))
            pk(2) = CByte(((n + 8) >> 8) And &HFF)
            pk(3) = CByte((n + 8) And &HFF)
            ' Bytes 4-5 stay zero, so every reply carries SPID 0, whereas SQL Server writes the
            ' session's SPID there.
            pk(6) = id
            Buffer.BlockCopy(data, pos, pk, 8, n)
            _s.Write(pk, 0, pk.Length)
            id = CByte((id + 1) Mod 256)
            pos += n
            If last Then Exit Do
        Loop
        _s.Flush()
    End Sub
End Class

''' <summary>Little-endian token writer.</summary>
Public Class TdsWriter
    Public ReadOnly Buf As New MemoryStream
    Public Sub B(v As Integer)
        Buf.WriteByte(CByte(v And &HFF))
    End Sub
    Public Sub U16(v As Integer)
        B(v) : B(v >> 8)
    End Sub
    Public Sub I32(v As Integer)
        Bytes(BitConverter.GetBytes(v))
    End Sub
    Public Sub U32(v As UInteger)
        Bytes(BitConverter.GetBytes(v))
    End Sub
    Public Sub I64(v As Long)
        Bytes(BitConverter.GetBytes(v))
    End Sub
    Public Sub Bytes(a As Byte())
        Buf.Write(a, 0, a.Length)
    End Sub
    Public Sub BVarChar(s As String)
        If s Is Nothing Then s = ""
        B(s.Length) : Bytes(Encoding.Unicode.GetBytes(s))
    End Sub
    Public Sub USVarChar(s As String)
        If s Is Nothing Then s = ""
        U16(s.Length) : Bytes(Encoding.Unicode.GetBytes(s))
    End Sub
    Public Function ToArray() As Byte()
        Return Buf.ToArray()
    End Function
End Class

''' <summary>Little-endian reader over a message body.</summary>
Public Class TdsReader
    Public ReadOnly Data As Byte()
    Public Pos As Integer
    Public Sub New(d As Byte(), Optional p As Integer = 0)
        Data = d : Pos = p
    End Sub
    Public ReadOnly Property Eof As Boolean
        Get
            Return Pos >= Data.Length
        End Get
    End Property
    Public Function B() As Byte
        Pos += 1 : Return Data(Pos - 1)
    End Function
    Public Function U16() As Integer
        Dim v = BitConverter.ToUInt16(Data, Pos) : Pos += 2 : Return v
    End Function
    Public Function I32() As Integer
        Dim v = BitConverter.ToInt32(Data, Pos) : Pos += 4 : Return v
    End Function
    Public Function U32() As UInteger
        Dim v = BitConverter.ToUInt32(Data, Pos) : Pos += 4 : Return v
    End Function
    Public Function I64() As Long
        Dim v = BitConverter.ToInt64(Data, Pos) : Pos += 8 : Return v
    End Function
    Public Function Bytes(n As Integer) As Byte()
        Dim a(n - 1) As Byte
        Buffer.BlockCopy(Data, Pos, a, 0, n) : Pos += n : Return a
    End Function
    Public Function UStr(chars As Integer) As String
        Dim s = Encoding.Unicode.GetString(Data, Pos, chars * 2) : Pos += chars * 2 : Return s
    End Function
    Public Function BVarChar() As String
        Return UStr(B())
    End Function
    ''' <summary>Skips ALL_HEADERS (its first DWORD is its total length).</summary>
    Public Sub SkipAllHeaders()
        Dim total = BitConverter.ToInt32(Data, Pos)
        Pos += total
    End Sub
End Class

Public Enum ColKind
    Int
    BigInt
    Bit
    Float
    Money
    [Decimal]
    DateTime
    NVarChar
    VarBinary
End Enum

Public Class ColumnInfo
    Public Name As String
    Public Kind As ColKind
    Public MaxChars As Integer = 4000   ' NVarChar: characters; VarBinary: bytes; -1 = (max)
    Public Scale As Integer = 4
    Public Identity As Boolean
    Public Function IsPlp() As Boolean
        Return MaxChars < 0 OrElse (Kind = ColKind.NVarChar AndAlso MaxChars > 4000) OrElse (Kind = ColKind.VarBinary AndAlso MaxChars > 8000)
    End Function
End Class

''' <summary>The server's side of the tokens.</summary>
Public Module Tokens
    Public ReadOnly Collation As Byte() = {&H9, &H4, &HD0, &H0, &H34}   ' Latin1 CI_AS, sort id 52
    Public Const CollationName As String = "SQL_Latin1_General_CP1_CI_AS"
    Public ReadOnly Base1900 As New Date(1900, 1, 1)

    Public Sub EnvChange(w As TdsWriter, type As Integer, newVal As String, oldVal As String)
        Dim t As New TdsWriter
        t.B(type) : t.BVarChar(newVal) : t.BVarChar(oldVal)
        Dim a = t.ToArray()
        w.B(&HE3) : w.U16(a.Length) : w.Bytes(a)
    End Sub

    Public Sub EnvChangeBytes(w As TdsWriter, type As Integer, newVal As Byte(), oldVal As Byte())
        Dim t As New TdsWriter
        t.B(type)
        t.B(newVal.Length) : t.Bytes(newVal)
        t.B(oldVal.Length) : t.Bytes(oldVal)
        Dim a = t.ToArray()
        w.B(&HE3) : w.U16(a.Length) : w.Bytes(a)
    End Sub

    Public Sub LoginAck(w As TdsWriter)
        Dim t As New TdsWriter
        t.B(1)
        ' This always reports TDS 7.4, whatever version the client's LOGIN7 asked for, whereas SQL
        ' Server answers with the version it agrees on with the client.
        t.Bytes({&H74, &H0, &H0, &H4})
        t.BVarChar("Microsoft SQL Server")
        t.Bytes({11, 0, 0, 0})
        Dim a = t.ToArray()
        w.B(&HAD) : w.U16(a.Length) : w.Bytes(a)
    End Sub

    Public Const DoneMore As Integer = &H1
    Public Const DoneError As Integer = &H2
    Public Const DoneCount As Integer = &H10
    Public Const DoneAttn As Integer = &H20

    Public Sub Done(w As TdsWriter, token As Integer, status As Integer, curCmd As Integer, rows As Long)
        w.B(token) : w.U16(status) : w.U16(curCmd) : w.I64(rows)
    End Sub

    Public Sub Message(w As TdsWriter, token As Integer, number As Integer, cls As Integer, text As String, server As String)
        Dim t As New TdsWriter
        ' State is always 1, the procedure name is always empty and the line number is always 1.
        ' SQL Server sends each error's own state, and the procedure and line where it was raised.
        t.I32(number) : t.B(1) : t.B(cls)
        t.USVarChar(text) : t.BVarChar(server) : t.BVarChar("") : t.I32(1)
        Dim a = t.ToArray()
        w.B(token) : w.U16(a.Length) : w.Bytes(a)
    End Sub

    Public Sub ColMetadata(w As TdsWriter, cols As List(Of ColumnInfo))
        w.B(&H81) : w.U16(cols.Count)
        For Each c In cols
            w.I32(0)
            ' Every column is flagged nullable, whereas SQL Server sets that flag from each
            ' column's own nullability.
            w.U16(&H1 Or &H8 Or If(c.Identity, &H10, 0))
            Select Case c.Kind
                Case ColKind.Int : w.B(&H26) : w.B(4)
                Case ColKind.BigInt : w.B(&H26) : w.B(8)
                Case ColKind.Bit : w.B(&H68) : w.B(1)
                Case ColKind.Float : w.B(&H6D) : w.B(8)
                Case ColKind.Money : w.B(&H6E) : w.B(8)
                ' Precision is always sent as 38, whereas SQL Server sends the column's declared
                ' precision.
                Case ColKind.Decimal : w.B(&H6A) : w.B(17) : w.B(38) : w.B(c.Scale)
                Case ColKind.DateTime : w.B(&H6F) : w.B(8)
                Case ColKind.NVarChar
                    w.B(&HE7) : w.U16(If(c.IsPlp(), &HFFFF, c.MaxChars * 2)) : w.Bytes(Collation)
                Case ColKind.VarBinary
                    w.B(&HA5) : w.U16(If(c.IsPlp(), &HFFFF, c.MaxChars))
            End Select
            w.BVarChar(c.Name)
        Next
    End Sub

    Public Sub WriteRow(w As TdsWriter, cols As List(Of ColumnInfo), vals As Object())
        w.B(&HD1)
        For i = 0 To cols.Count - 1
            WriteValue(w, cols(i), vals(i))
        Next
    End Sub

    Private Sub WritePlp(w As TdsWriter, data As Byte())
        If data Is Nothing Then
            w.I64(-1) : Return
        End If
        w.I64(data.Length)
        If data.Length > 0 Then
            w.I32(data.Length) : w.Bytes(data)
        End If
        w.I32(0)
    End Sub

    Public Sub WriteValue(w As TdsWriter, c As ColumnInfo, v As Object)
        Dim isNull = v Is Nothing OrElse TypeOf v Is DBNull
        Select Case c.Kind
            Case ColKind.Int
                If isNull Then w.B(0) Else w.B(4) : w.I32(CInt(v))
            Case ColKind.BigInt
                If isNull Then w.B(0) Else w.B(8) : w.I64(CLng(v))
            Case ColKind.Bit
                If isNull Then w.B(0) Else w.B(1) : w.B(If(CDbl(v) <> 0, 1, 0))
            Case ColKind.Float
                If isNull Then w.B(0) Else w.B(8) : w.Bytes(BitConverter.GetBytes(CDbl(v)))
            Case ColKind.Money
                If isNull Then
                    w.B(0)
                Else
                    Dim m = CLng(Math.Round(CDec(v) * 10000D))
                    w.B(8) : w.I32(CInt(m >> 32)) : w.U32(CUInt(m And &HFFFFFFFFL))
                End If
            Case ColKind.Decimal
                If isNull Then
                    w.B(0)
                Else
                    Dim d = Math.Round(CDec(v), c.Scale)
                    w.B(17) : w.B(If(d < 0, 0, 1))
                    Dim u = Math.Abs(d) * CDec(Math.Pow(10, c.Scale))
                    Dim bits = Decimal.GetBits(Decimal.Truncate(u))
                    w.I32(bits(0)) : w.I32(bits(1)) : w.I32(bits(2)) : w.I32(0)
                End If
            Case ColKind.DateTime
                If isNull Then
                    w.B(0)
                Else
                    Dim d = CDate(v)
                    Dim days = CInt(Math.Floor((d.Date - Base1900).TotalDays))
                    Dim ticks = CLng(Math.Round(d.TimeOfDay.TotalMilliseconds * 0.3))
                    If ticks >= 25920000 Then days += 1 : ticks = 0
                    w.B(8) : w.I32(days) : w.U32(CUInt(ticks))
                End If
            Case ColKind.NVarChar
                Dim data As Byte() = If(isNull, Nothing, Encoding.Unicode.GetBytes(CStr(v)))
                If c.IsPlp() Then
                    WritePlp(w, data)
                ElseIf data Is Nothing Then
                    w.U16(&HFFFF)
                Else
                    w.U16(data.Length) : w.Bytes(data)
                End If
            Case ColKind.VarBinary
                Dim data As Byte() = If(isNull, Nothing, CType(v, Byte()))
                If c.IsPlp() Then
                    WritePlp(w, data)
                ElseIf data Is Nothing Then
                    w.U16(&HFFFF)
                Else
                    w.U16(data.Length) : w.Bytes(data)
                End If
        End Select
    End Sub

    ''' <summary>A client-side type description (RPC parameter or bulk-load column).</summary>
    Public Class TypeInfo
        Public Type As Byte
        Public Len As Integer
        Public Prec As Integer
        Public Scale As Integer
        Public Plp As Boolean
        Public Ansi As Boolean
    End Class

    Public Function ReadTypeInfo(r As TdsReader) As TypeInfo
        Dim t As New TypeInfo With {.Type = r.B()}
        Select Case t.Type
            Case &H30, &H32 : t.Len = 1
            Case &H34 : t.Len = 2
            Case &H38, &H3B, &H3A, &H7A : t.Len = 4
            Case &H7F, &H3E, &H3D, &H3C : t.Len = 8
            Case &H1F : t.Len = 0
            Case &H26, &H68, &H6D, &H6E, &H6F, &H24 : t.Len = r.B()
            Case &H6A, &H6C : t.Len = r.B() : t.Prec = r.B() : t.Scale = r.B()
            Case &H28
            Case &H29, &H2A, &H2B : t.Scale = r.B()
            Case &HA7, &HAF, &HE7, &HEF
                t.Len = r.U16() : r.Bytes(5)
                t.Plp = (t.Len = &HFFFF)
                t.Ansi = (t.Type = &HA7 OrElse t.Type = &HAF)
            Case &HA5, &HAD
                t.Len = r.U16() : t.Plp = (t.Len = &HFFFF)
            Case &H23, &H63, &H22
                t.Len = r.I32()
                If t.Type <> &H22 Then r.Bytes(5)
                t.Ansi = (t.Type = &H23)
            Case Else
                Throw New TSqlError(8009, "The incoming tabular data stream (TDS) protocol stream is incorrect. Type 0x" & Hex(t.Type) & " is not supported here.")
        End Select
        Return t
    End Function

    Private Function ReadPlp(r As TdsReader) As Byte()
        Dim total = r.I64()
        If total = -1 Then Return Nothing
        Dim ms As New MemoryStream
        Do
            Dim n = r.I32()
            If n = 0 Then Exit Do
            ms.Write(r.Bytes(n), 0, n)
        Loop
        Return ms.ToArray()
    End Function

    ''' <summary>Reads one value; returns Nothing for NULL, else Long, Double, String, Byte() or Date.</summary>
    Public Function ReadValue(r As TdsReader, t As TypeInfo) As Object
        Select Case t.Type
            Case &H30 : Return CLng(r.B())
            Case &H32 : Return CLng(r.B())
            Case &H34 : Return CLng(BitConverter.ToInt16(r.Bytes(2), 0))
            Case &H38 : Return CLng(r.I32())
            Case &H7F : Return r.I64()
            Case &H3B : Return CDbl(BitConverter.ToSingle(r.Bytes(4), 0))
            Case &H3E : Return BitConverter.ToDouble(r.Bytes(8), 0)
            Case &H3D : Return ReadDateTime(r, 8)
            Case &H3A : Return ReadDateTime(r, 4)
            Case &H3C : Return ReadMoney(r, 8)
            Case &H7A : Return ReadMoney(r, 4)
            Case &H1F : Return Nothing
            Case &H26
                Dim n = r.B()
                Select Case n
                    Case 0 : Return Nothing
                    Case 1 : Return CLng(r.B())
                    Case 2 : Return CLng(BitConverter.ToInt16(r.Bytes(2), 0))
                    Case 4 : Return CLng(r.I32())
                    Case Else : Return r.I64()
                End Select
            Case &H68
                Dim n = r.B()
                If n = 0 Then Return Nothing
                Return CLng(r.B())
            Case &H6D
                Dim n = r.B()
                If n = 0 Then Return Nothing
                If n = 4 Then Return CDbl(BitConverter.ToSingle(r.Bytes(4), 0))
                Return BitConverter.ToDouble(r.Bytes(8), 0)
            Case &H6E
                Dim n = r.B()
                If n = 0 Then Return Nothing
                Return ReadMoney(r, n)
            Case &H6F
                Dim n = r.B()
                If n = 0 Then Return Nothing
                Return ReadDateTime(r, n)
            Case &H24
                Dim n = r.B()
                If n = 0 Then Return Nothing
                Return New Guid(r.Bytes(n)).ToString()
            Case &H6A, &H6C
                Dim n = r.B()
                If n = 0 Then Return Nothing
                Dim sign = r.B()
                Dim mag = r.Bytes(n - 1)
                Dim v As Decimal = 0
                For i = mag.Length - 1 To 0 Step -1
                    v = v * 256D + mag(i)
                Next
                v = v / CDec(Math.Pow(10, t.Scale))
                If sign = 0 Then v = -v
                Return CDbl(v)
            Case &H28
                Dim n = r.B()
                If n = 0 Then Return Nothing
                Dim b = r.Bytes(3)
                Return New Date(1, 1, 1).AddDays(b(0) Or (CInt(b(1)) << 8) Or (CInt(b(2)) << 16))
            Case &H2A
                Dim n = r.B()
                If n = 0 Then Return Nothing
                Dim b = r.Bytes(n)
                Dim tl = n - 3
                Dim tv As Long = 0
                For i = tl - 1 To 0 Step -1
                    tv = (tv << 8) Or b(i)
                Next
                Dim dv = b(tl) Or (CInt(b(tl + 1)) << 8) Or (CInt(b(tl + 2)) << 16)
                Return New Date(1, 1, 1).AddDays(dv).AddTicks(tv * CLng(Math.Pow(10, 7 - t.Scale)))
            Case &HA7, &HAF, &HE7, &HEF, &HA5, &HAD
                Dim data As Byte()
                If t.Plp Then
                    data = ReadPlp(r)
                Else
                    Dim n = r.U16()
                    If n = &HFFFF Then Return Nothing
                    data = r.Bytes(n)
                End If
                If data Is Nothing Then Return Nothing
                If t.Type = &HA5 OrElse t.Type = &HAD Then Return data
                ' Varchar data is decoded as Latin-1 whatever collation came with the type,
                ' whereas SQL Server uses the code page of the sent collation.
                If t.Ansi Then Return Encoding.Latin1.GetString(data)
                Return Encoding.Unicode.GetString(data)
            Case &H23, &H63, &H22
                Dim pl = r.B()
                If pl = 0 Then Return Nothing
                r.Bytes(pl) : r.Bytes(8)
                Dim n = r.I32()
                Dim data = r.Bytes(n)
                If t.Type = &H22 Then Return data
                If t.Ansi Then Return Encoding.Latin1.GetString(data)
                Return Encoding.Unicode.GetString(data)
        End Select
        ' time (0x29) and datetimeoffset (0x2B) pass ReadTypeInfo but end here with error 8009,
        ' though SQL Server accepts values of both types.
        Throw New TSqlError(8009, "Unsupported type 0x" & Hex(t.Type))
    End Function

    Private Function ReadDateTime(r As TdsReader, n As Integer) As Date
        If n = 4 Then
            Dim d = r.U16() : Dim m = r.U16()
            Return Base1900.AddDays(d).AddMinutes(m)
        End If
        Dim days = r.I32()
        Dim ticks = r.U32()
        Return Base1900.AddDays(days).AddMilliseconds(Math.Round(ticks / 0.3))
    End Function

    Private Function ReadMoney(r As TdsReader, n As Integer) As Double
        If n = 4 Then Return r.I32() / 10000.0
        Dim hi = CLng(r.I32()) : Dim lo = CLng(r.U32())
        Return ((hi << 32) Or lo) / 10000.0
    End Function
End Module

''' <summary>An error that goes back to the client as a SQL Server ERROR token.</summary>
Public Class TSqlError
    Inherits Exception
    Public ReadOnly Number As Integer
    Public ReadOnly Severity As Integer
    Public Sub New(number As Integer, msg As String, Optional severity As Integer = 16)
        MyBase.New(msg)
        Me.Number = number
        Me.Severity = severity
    End Sub
End Class
