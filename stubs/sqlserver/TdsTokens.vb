' Stand-in for SQL Server: SQL Server can't be had here, so this program speaks TDS
' (MS-TDS, the SQL Server wire protocol) and runs the work on MariaDB.
' This file: reading request payloads and writing response tokens (MS-TDS 2.2.5-2.2.7).
Imports System.IO
Imports System.Numerics
Imports System.Text

''' <summary>TDS type codes (MS-TDS 2.2.5.4).</summary>
Public NotInheritable Class TdsType
    Public Const NULLTYPE As Byte = &H1F
    Public Const INT1 As Byte = &H30
    Public Const BIT As Byte = &H32
    Public Const INT2 As Byte = &H34
    Public Const INT4 As Byte = &H38
    Public Const DATETIM4 As Byte = &H3A
    Public Const FLT4 As Byte = &H3B
    Public Const MONEY As Byte = &H3C
    Public Const DATETIME As Byte = &H3D
    Public Const FLT8 As Byte = &H3E
    Public Const MONEY4 As Byte = &H7A
    Public Const INT8 As Byte = &H7F
    Public Const GUIDTYPE As Byte = &H24
    Public Const INTN As Byte = &H26
    Public Const DECIMALTYPE As Byte = &H37
    Public Const NUMERICTYPE As Byte = &H3F
    Public Const BITN As Byte = &H68
    Public Const DECIMALN As Byte = &H6A
    Public Const NUMERICN As Byte = &H6C
    Public Const FLTN As Byte = &H6D
    Public Const MONEYN As Byte = &H6E
    Public Const DATETIMN As Byte = &H6F
    Public Const DATEN As Byte = &H28
    Public Const TIMEN As Byte = &H29
    Public Const DATETIME2N As Byte = &H2A
    Public Const DATETIMEOFFSETN As Byte = &H2B
    Public Const CHARTYPE As Byte = &H2F
    Public Const VARCHARTYPE As Byte = &H27
    Public Const BINARYTYPE As Byte = &H2D
    Public Const VARBINARYTYPE As Byte = &H25
    Public Const BIGVARBINARY As Byte = &HA5
    Public Const BIGVARCHAR As Byte = &HA7
    Public Const BIGBINARY As Byte = &HAD
    Public Const BIGCHAR As Byte = &HAF
    Public Const NVARCHAR As Byte = &HE7
    Public Const NCHAR As Byte = &HEF
    Public Const XMLTYPE As Byte = &HF1
    Public Const UDTTYPE As Byte = &HF0
    Public Const TEXTTYPE As Byte = &H23
    Public Const IMAGE As Byte = &H22
    Public Const NTEXT As Byte = &H63
    Public Const SSVARIANT As Byte = &H62
    Public Const TVP As Byte = &HF3

    ''' <summary>SQL_Latin1_General_CP1_CI_AS.</summary>
    Public Shared ReadOnly DefaultCollation As Byte() = {&H9, &H4, &HD0, &H0, &H34}

    Public Shared ReadOnly Ansi As Encoding = GetAnsi()

    Private Shared Function GetAnsi() As Encoding
        Try
            Return Encoding.GetEncoding(1252)
        Catch
            Return Encoding.GetEncoding(28591)
        End Try
    End Function
End Class

''' <summary>The type of a column or a parameter as it goes on the wire.</summary>
Public Class ColType
    Public Tds As Byte          ' one of the TdsType codes we write: INTN BITN FLTN DECIMALN MONEYN DATETIMN TIMEN GUIDTYPE NVARCHAR BIGVARCHAR BIGVARBINARY
    Public Len As Integer       ' INTN/FLTN/MONEYN/DATETIMN: value length; NVARCHAR/BIGVARBINARY: max length in bytes
    Public Plp As Boolean       ' (MAX) types, sent as partially length-prefixed
    Public Precision As Byte
    Public Scale As Byte
    Public Name As String = ""

    Public Shared Function Int(n As Integer) As ColType
        Return New ColType With {.Tds = TdsType.INTN, .Len = n}
    End Function
    Public Shared Function Float8() As ColType
        Return New ColType With {.Tds = TdsType.FLTN, .Len = 8}
    End Function
    Public Shared Function NVarChar(maxBytes As Integer, plp As Boolean) As ColType
        Return New ColType With {.Tds = TdsType.NVARCHAR, .Len = If(plp, &HFFFF, Math.Max(2, Math.Min(8000, maxBytes))), .Plp = plp}
    End Function
    Public Shared Function VarBinary(maxBytes As Integer, plp As Boolean) As ColType
        Return New ColType With {.Tds = TdsType.BIGVARBINARY, .Len = If(plp, &HFFFF, Math.Max(1, Math.Min(8000, maxBytes))), .Plp = plp}
    End Function
End Class

''' <summary>Builds a stream of response tokens.</summary>
Public Class TdsWriter
    Private ReadOnly ms As New MemoryStream()
    Private lastDonePos As Long = -1   ' position of the status field of the last DONE-type token

    Public ReadOnly Property Length As Long
        Get
            Return ms.Length
        End Get
    End Property

    Public Function ToArray() As Byte()
        Return ms.ToArray()
    End Function

    Public Sub [Byte](b As Integer)
        ms.WriteByte(CByte(b And &HFF))
    End Sub
    Public Sub U16(v As Integer)
        ms.WriteByte(CByte(v And &HFF)) : ms.WriteByte(CByte((v >> 8) And &HFF))
    End Sub
    Public Sub Int(v As Integer)
        Bytes(BitConverter.GetBytes(v))
    End Sub
    Public Sub UInt(v As UInteger)
        Bytes(BitConverter.GetBytes(v))
    End Sub
    Public Sub Long64(v As Long)
        Bytes(BitConverter.GetBytes(v))
    End Sub
    Public Sub Bytes(b As Byte())
        ms.Write(b, 0, b.Length)
    End Sub
    Public Sub Bytes(b As Byte(), off As Integer, len As Integer)
        ms.Write(b, off, len)
    End Sub
    ''' <summary>B_VARCHAR: one byte of char count, then UCS-2.</summary>
    Public Sub BVarChar(s As String)
        If s Is Nothing Then s = ""
        If s.Length > 255 Then s = s.Substring(0, 255)
        [Byte](s.Length) : Bytes(Encoding.Unicode.GetBytes(s))
    End Sub
    ''' <summary>US_VARCHAR: two bytes of char count, then UCS-2.</summary>
    Public Sub UsVarChar(s As String)
        If s Is Nothing Then s = ""
        If s.Length > 65535 Then s = s.Substring(0, 65535)
        U16(s.Length) : Bytes(Encoding.Unicode.GetBytes(s))
    End Sub

    ' ---- tokens -----------------------------------------------------------------

    ''' <summary>ENVCHANGE with B_VARCHAR values (database, language, packet size...).</summary>
    Public Sub EnvChangeString(type As Integer, newValue As String, oldValue As String)
        Dim n = Encoding.Unicode.GetBytes(If(newValue, "")), o = Encoding.Unicode.GetBytes(If(oldValue, ""))
        [Byte](&HE3) : U16(1 + 1 + n.Length + 1 + o.Length)
        [Byte](type) : [Byte](n.Length \ 2) : Bytes(n) : [Byte](o.Length \ 2) : Bytes(o)
    End Sub

    ''' <summary>ENVCHANGE with B_VARBYTE values (collation, transactions, reset ack).</summary>
    Public Sub EnvChangeBytes(type As Integer, newValue As Byte(), oldValue As Byte())
        If newValue Is Nothing Then newValue = New Byte() {}
        If oldValue Is Nothing Then oldValue = New Byte() {}
        [Byte](&HE3) : U16(1 + 1 + newValue.Length + 1 + oldValue.Length)
        [Byte](type) : [Byte](newValue.Length) : Bytes(newValue) : [Byte](oldValue.Length) : Bytes(oldValue)
    End Sub

    Public Sub LoginAck(tdsVersionBigEndian As Byte(), progName As String, progVersion As Byte())
        Dim name = Encoding.Unicode.GetBytes(progName)
        [Byte](&HAD) : U16(1 + 4 + 1 + name.Length + 4)
        [Byte](1) : Bytes(tdsVersionBigEndian) : [Byte](progName.Length) : Bytes(name) : Bytes(progVersion)
    End Sub

    Public Const DONE_FINAL As Integer = 0
    Public Const DONE_MORE As Integer = 1
    Public Const DONE_ERROR As Integer = 2
    Public Const DONE_COUNT As Integer = &H10
    Public Const DONE_ATTN As Integer = &H20
    Public Const TOKEN_DONE As Integer = &HFD
    Public Const TOKEN_DONEPROC As Integer = &HFE
    Public Const TOKEN_DONEINPROC As Integer = &HFF
    Public Const CMD_SELECT As Integer = &HC1
    Public Const CMD_INSERT As Integer = &HC3
    Public Const CMD_DELETE As Integer = &HC4
    Public Const CMD_UPDATE As Integer = &HC5

    Public Sub Done(token As Integer, status As Integer, curCmd As Integer, rows As Long)
        [Byte](token)
        lastDonePos = ms.Position
        U16(status) : U16(curCmd) : Long64(rows)
    End Sub

    ''' <summary>True when the last thing written is a DONE-type token.</summary>
    Public ReadOnly Property EndsWithDone As Boolean
        Get
            Return lastDonePos >= 0 AndAlso lastDonePos + 12 = ms.Length
        End Get
    End Property

    ''' <summary>Clears (or sets) DONE_MORE on the last DONE token, if it is the last thing written.</summary>
    Public Sub SetLastDoneMore(more As Boolean)
        If Not EndsWithDone Then Return
        Dim pos = ms.Position
        ms.Position = lastDonePos
        Dim lo = ms.ReadByte()
        ms.Position = lastDonePos
        If more Then lo = lo Or DONE_MORE Else lo = lo And Not DONE_MORE
        ms.WriteByte(CByte(lo))
        ms.Position = pos
    End Sub

    Public Sub ErrorToken(number As Integer, state As Integer, severity As Integer, message As String, Optional procName As String = "", Optional line As Integer = 1, Optional info As Boolean = False)
        If message Is Nothing Then message = ""
        If message.Length > 4000 Then message = message.Substring(0, 4000)
        Dim msg = Encoding.Unicode.GetBytes(message)
        Dim srv = Encoding.Unicode.GetBytes(Program.ServerName)
        Dim proc = Encoding.Unicode.GetBytes(If(procName, ""))
        [Byte](If(info, &HAB, &HAA))
        U16(4 + 1 + 1 + 2 + msg.Length + 1 + srv.Length + 1 + proc.Length + 4)
        Int(number) : [Byte](state) : [Byte](severity)
        U16(message.Length) : Bytes(msg)
        [Byte](srv.Length \ 2) : Bytes(srv)
        [Byte](proc.Length \ 2) : Bytes(proc)
        Int(line)
    End Sub

    Public Sub ReturnStatus(value As Integer)
        [Byte](&H79) : Int(value)
    End Sub

    Public Sub TypeInfo(t As ColType)
        [Byte](t.Tds)
        Select Case t.Tds
            Case TdsType.INTN, TdsType.BITN, TdsType.FLTN, TdsType.MONEYN, TdsType.DATETIMN, TdsType.GUIDTYPE
                [Byte](t.Len)
            Case TdsType.DECIMALN, TdsType.NUMERICN
                [Byte](17) : [Byte](t.Precision) : [Byte](t.Scale)
            Case TdsType.TIMEN, TdsType.DATETIME2N
                [Byte](t.Scale)
            Case TdsType.DATEN
            Case TdsType.NVARCHAR, TdsType.BIGVARCHAR
                ' Every string column and value is labelled with this one fixed collation in this
                ' stub, whereas SQL Server sends the collation of the actual column or expression.
                U16(t.Len) : Bytes(TdsType.DefaultCollation)
            Case TdsType.BIGVARBINARY
                U16(t.Len)
            Case Else
                Throw New InvalidOperationException("cannot write type " & t.Tds)
        End Select
    End Sub

    Public Sub ColMetadata(cols As IList(Of ColType))
        [Byte](&H81) : U16(cols.Count)
        For Each c In cols
            UInt(0)                 ' UserType
            ' Every column is reported as nullable, with updatability unknown, in this stub. SQL
            ' Server sets these flags from the real column, so here a NOT NULL column still looks
            ' nullable to the client.
            U16(&H9)             ' fNullable, usUpdateable = unknown
            TypeInfo(c)
            BVarChar(If(c.Name.Length > 128, c.Name.Substring(0, 128), c.Name))
        Next
    End Sub

    Public Sub Row(cols As IList(Of ColType), values As Object())
        [Byte](&HD1)
        For i = 0 To cols.Count - 1
            Value(cols(i), values(i))
        Next
    End Sub

    Public Sub ReturnValue(ordinal As Integer, name As String, t As ColType, v As Object)
        [Byte](&HAC) : U16(ordinal) : BVarChar(name) : [Byte](1)
        UInt(0) : U16(&H9) : TypeInfo(t)
        Value(t, v)
    End Sub

    ' ---- values -----------------------------------------------------------------

    Private Shared ReadOnly Epoch1900 As New DateTime(1900, 1, 1)

    Public Sub Value(t As ColType, v As Object)
        Dim isNull = v Is Nothing OrElse TypeOf v Is DBNull
        Select Case t.Tds
            Case TdsType.INTN
                If isNull Then [Byte](0) : Return
                Dim l As Long = ToLong(v)
                [Byte](t.Len)
                Dim b = BitConverter.GetBytes(l)
                Bytes(b, 0, t.Len)
            Case TdsType.BITN
                If isNull Then [Byte](0) : Return
                [Byte](1) : [Byte](If(ToBool(v), 1, 0))
            Case TdsType.FLTN
                If isNull Then [Byte](0) : Return
                If t.Len = 4 Then
                    [Byte](4) : Bytes(BitConverter.GetBytes(CSng(Convert.ToDouble(v))))
                Else
                    [Byte](8) : Bytes(BitConverter.GetBytes(Convert.ToDouble(v)))
                End If
            Case TdsType.MONEYN
                If isNull Then [Byte](0) : Return
                Dim m = CLng(Decimal.Round(Convert.ToDecimal(v) * 10000D))
                If t.Len = 4 Then
                    [Byte](4) : Int(CInt(m))
                Else
                    [Byte](8) : Int(CInt(m >> 32)) : UInt(CUInt(m And &HFFFFFFFFL))
                End If
            Case TdsType.DECIMALN, TdsType.NUMERICN
                If isNull Then [Byte](0) : Return
                Dim d As Decimal
                Try
                    d = Convert.ToDecimal(v)
                Catch ex As OverflowException
                    ' In this stub a value too large for .NET Decimal is sent as 0. SQL Server
                    ' instead fails the statement with an arithmetic overflow error and never
                    ' returns a changed value.
                    d = 0
                End Try
                Dim scaled = Decimal.Round(d * Pow10(t.Scale))
                Dim bi As BigInteger = New BigInteger(Math.Abs(scaled))
                Dim mag = bi.ToByteArray()
                [Byte](17) : [Byte](If(scaled < 0, 0, 1))
                Dim buf(15) As Byte
                Array.Copy(mag, buf, Math.Min(16, mag.Length))
                Bytes(buf)
            Case TdsType.DATETIMN
                If isNull Then [Byte](0) : Return
                Dim dt = ToDate(v)
                ' Values before 1753-01-01 cannot be held in SQL Server's datetime. In this stub
                ' they go out as NULL, where SQL Server would raise an out-of-range conversion
                ' error.
                If dt < New DateTime(1753, 1, 1) Then [Byte](0) : Return
                Dim days = CInt((dt.Date - Epoch1900).TotalDays)
                Dim ticks = CLng(Math.Round(dt.TimeOfDay.Ticks * 300.0 / TimeSpan.TicksPerSecond))
                ' Rounding to 1/300 second can carry a time past midnight. In this stub that
                ' result is capped at the day's last tick, so 23:59:59.999 stays on the same day.
                ' SQL Server instead rounds that time up to 00:00:00.000 of the next day.
                If ticks >= 25920000L Then ticks = 25919999L
                [Byte](8) : Int(days) : UInt(CUInt(ticks))
            Case TdsType.TIMEN
                If isNull Then [Byte](0) : Return
                Dim ts As TimeSpan
                If TypeOf v Is TimeSpan Then ts = DirectCast(v, TimeSpan) Else ts = ToDate(v).TimeOfDay
                Dim b = BitConverter.GetBytes(ts.Ticks Mod TimeSpan.TicksPerDay)
                [Byte](5) : Bytes(b, 0, 5)
            Case TdsType.GUIDTYPE
                If isNull Then [Byte](0) : Return
                Dim g As Guid = If(TypeOf v Is Guid, DirectCast(v, Guid), New Guid(v.ToString()))
                [Byte](16) : Bytes(g.ToByteArray())
            Case TdsType.NVARCHAR, TdsType.BIGVARCHAR
                Dim data As Byte() = Nothing
                If Not isNull Then
                    Dim s = ToStr(v)
                    data = If(t.Tds = TdsType.NVARCHAR, Encoding.Unicode.GetBytes(s), TdsType.Ansi.GetBytes(s))
                End If
                VarData(t, data)
            Case TdsType.BIGVARBINARY
                Dim data As Byte() = Nothing
                If Not isNull Then
                    If TypeOf v Is Byte() Then
                        data = DirectCast(v, Byte())
                    ElseIf TypeOf v Is Guid Then
                        data = DirectCast(v, Guid).ToByteArray()
                    Else
                        data = Encoding.UTF8.GetBytes(v.ToString())
                    End If
                End If
                VarData(t, data)
            Case Else
                Throw New InvalidOperationException("cannot write value of type " & t.Tds)
        End Select
    End Sub

    Private Sub VarData(t As ColType, data As Byte())
        If t.Plp Then
            If data Is Nothing Then Long64(-1L) : Return
            Long64(data.Length)
            Dim off = 0
            While off < data.Length
                Dim n = Math.Min(65536, data.Length - off)
                Int(n) : Bytes(data, off, n)
                off += n
            End While
            Int(0)
        Else
            If data Is Nothing Then U16(&HFFFF) : Return
            Dim n = Math.Min(data.Length, 8000)
            U16(n) : Bytes(data, 0, n)
        End If
    End Sub

    Public Shared Function Pow10(n As Integer) As Decimal
        Dim r = 1D
        For i = 1 To n : r *= 10D : Next
        Return r
    End Function

    Public Shared Function ToLong(v As Object) As Long
        If TypeOf v Is Boolean Then Return If(CBool(v), 1L, 0L)
        If TypeOf v Is ULong Then Return CLng(CULng(v) And &H7FFFFFFFFFFFFFFFUL)
        If TypeOf v Is Byte() Then
            Dim b = DirectCast(v, Byte()), r = 0L
            For Each x In b : r = (r << 8) Or x : Next
            Return r
        End If
        If TypeOf v Is Double OrElse TypeOf v Is Single OrElse TypeOf v Is Decimal Then Return CLng(Math.Round(Convert.ToDouble(v)))
        If TypeOf v Is String Then
            Dim d As Double
            If Double.TryParse(DirectCast(v, String), Globalization.NumberStyles.Float, Globalization.CultureInfo.InvariantCulture, d) Then Return CLng(Math.Round(d))
            Return 0
        End If
        Return Convert.ToInt64(v)
    End Function

    Public Shared Function ToBool(v As Object) As Boolean
        If TypeOf v Is Boolean Then Return CBool(v)
        If TypeOf v Is String Then
            Dim s = DirectCast(v, String).Trim()
            Return s = "1" OrElse s.Equals("true", StringComparison.OrdinalIgnoreCase)
        End If
        Return ToLong(v) <> 0
    End Function

    Public Shared Function ToDate(v As Object) As DateTime
        If TypeOf v Is DateTime Then Return DirectCast(v, DateTime)
        If TypeOf v Is DateTimeOffset Then Return DirectCast(v, DateTimeOffset).DateTime
        If TypeOf v Is TimeSpan Then Return Epoch1900.Add(DirectCast(v, TimeSpan))
        Return Convert.ToDateTime(v, Globalization.CultureInfo.InvariantCulture)
    End Function

    Public Shared Function ToStr(v As Object) As String
        If TypeOf v Is String Then Return DirectCast(v, String)
        If TypeOf v Is Byte() Then Return Encoding.UTF8.GetString(DirectCast(v, Byte()))
        If TypeOf v Is DateTime Then Return DirectCast(v, DateTime).ToString("yyyy-MM-dd HH:mm:ss.fff", Globalization.CultureInfo.InvariantCulture)
        If TypeOf v Is Boolean Then Return If(CBool(v), "1", "0")
        If TypeOf v Is IFormattable Then Return DirectCast(v, IFormattable).ToString(Nothing, Globalization.CultureInfo.InvariantCulture)
        Return v.ToString()
    End Function
End Class

''' <summary>A parameter of an RPC request.</summary>
Public Class RpcParam
    Public Name As String = ""
    Public IsOutput As Boolean
    Public WireType As Byte
    Public MaxLen As Integer
    Public Precision As Byte
    Public Scale As Byte
    Public Value As Object = DBNull.Value
    Public Tvp As TvpValue          ' table-valued parameter: its columns and rows

    ''' <summary>True for character types (used by the rewriter to spot string concatenation).</summary>
    Public ReadOnly Property IsString As Boolean
        Get
            Select Case WireType
                Case TdsType.NVARCHAR, TdsType.NCHAR, TdsType.BIGVARCHAR, TdsType.BIGCHAR,
                     TdsType.TEXTTYPE, TdsType.NTEXT, TdsType.VARCHARTYPE, TdsType.CHARTYPE, TdsType.XMLTYPE
                    Return True
            End Select
            Return False
        End Get
    End Property

    ''' <summary>The type to answer an OUTPUT parameter with, from the type the client declared.</summary>
    Public Function OutputType() As ColType
        Select Case WireType
            Case TdsType.INTN : Return ColType.Int(If(MaxLen = 0, 4, MaxLen))
            Case TdsType.INT1 : Return ColType.Int(1)
            Case TdsType.INT2 : Return ColType.Int(2)
            Case TdsType.INT4 : Return ColType.Int(4)
            Case TdsType.INT8 : Return ColType.Int(8)
            Case TdsType.BIT, TdsType.BITN : Return New ColType With {.Tds = TdsType.BITN, .Len = 1}
            Case TdsType.FLT4 : Return New ColType With {.Tds = TdsType.FLTN, .Len = 4}
            Case TdsType.FLT8 : Return ColType.Float8()
            Case TdsType.FLTN : Return New ColType With {.Tds = TdsType.FLTN, .Len = If(MaxLen = 4, 4, 8)}
            Case TdsType.MONEY : Return New ColType With {.Tds = TdsType.MONEYN, .Len = 8}
            Case TdsType.MONEY4 : Return New ColType With {.Tds = TdsType.MONEYN, .Len = 4}
            Case TdsType.MONEYN : Return New ColType With {.Tds = TdsType.MONEYN, .Len = If(MaxLen = 4, 4, 8)}
            Case TdsType.DECIMALN, TdsType.NUMERICN, TdsType.DECIMALTYPE, TdsType.NUMERICTYPE
                Return New ColType With {.Tds = TdsType.DECIMALN, .Precision = If(Precision = 0, CByte(18), Precision), .Scale = Scale}
            Case TdsType.DATETIME, TdsType.DATETIM4, TdsType.DATETIMN, TdsType.DATEN, TdsType.DATETIME2N, TdsType.DATETIMEOFFSETN
                ' In this stub every date and datetime type is answered as 8-byte datetime. An
                ' OUTPUT parameter declared as date, datetime2 or datetimeoffset therefore comes
                ' back as datetime, with its precision or offset lost. SQL Server would return it
                ' in the declared type.
                Return New ColType With {.Tds = TdsType.DATETIMN, .Len = 8}
            Case TdsType.TIMEN : Return New ColType With {.Tds = TdsType.TIMEN, .Scale = 7}
            Case TdsType.GUIDTYPE : Return New ColType With {.Tds = TdsType.GUIDTYPE, .Len = 16}
            Case TdsType.BIGVARBINARY, TdsType.BIGBINARY, TdsType.IMAGE, TdsType.VARBINARYTYPE, TdsType.BINARYTYPE
                ' Every binary type, including fixed binary and image, is answered here as
                ' varbinary(max), not in the type the client declared.
                Return ColType.VarBinary(8000, True)
            Case Else
                ' Any type without its own case, such as char, varchar, nchar, xml or sql_variant,
                ' is answered as nvarchar(max) in this stub, instead of in the declared type.
                Return ColType.NVarChar(8000, True)
        End Select
    End Function
End Class

''' <summary>The columns and rows of a table-valued parameter.</summary>
Public Class TvpValue
    Public TypeName As String = ""
    Public Columns As New List(Of RpcParam)
    Public Rows As New List(Of Object())

    ''' <summary>The MariaDB column type for a TVP column.</summary>
    Public Shared Function MariaType(c As RpcParam) As String
        Select Case c.WireType
            Case TdsType.INT1, TdsType.INT2, TdsType.INT4 : Return "INT"
            Case TdsType.INT8 : Return "BIGINT"
            Case TdsType.INTN : Return If(c.MaxLen = 8, "BIGINT", "INT")
            Case TdsType.BIT, TdsType.BITN : Return "TINYINT(1)"
            Case TdsType.FLT4, TdsType.FLT8, TdsType.FLTN : Return "DOUBLE"
            Case TdsType.MONEY, TdsType.MONEY4, TdsType.MONEYN : Return "DECIMAL(19,4)"
            Case TdsType.DECIMALN, TdsType.NUMERICN, TdsType.DECIMALTYPE, TdsType.NUMERICTYPE
                Return "DECIMAL(" & Math.Max(1, CInt(c.Precision)) & "," & CInt(c.Scale) & ")"
            Case TdsType.DATETIME, TdsType.DATETIM4, TdsType.DATETIMN, TdsType.DATETIME2N, TdsType.DATETIMEOFFSETN : Return "DATETIME(3)"
            Case TdsType.DATEN : Return "DATE"
            Case TdsType.TIMEN : Return "TIME(3)"
            Case TdsType.GUIDTYPE : Return "CHAR(36)"
            Case TdsType.BIGVARBINARY, TdsType.BIGBINARY, TdsType.IMAGE, TdsType.VARBINARYTYPE, TdsType.BINARYTYPE : Return "LONGBLOB"
            Case Else : Return "LONGTEXT"
        End Select
    End Function
End Class

''' <summary>Reads a request payload.</summary>
Public Class TdsReader
    Private ReadOnly buf As Byte()
    Public Pos As Integer

    Public Sub New(data As Byte(), Optional start As Integer = 0)
        buf = data : Pos = start
    End Sub

    Public ReadOnly Property Remaining As Integer
        Get
            Return buf.Length - Pos
        End Get
    End Property

    Public Function [Byte]() As Byte
        Dim b = buf(Pos) : Pos += 1 : Return b
    End Function
    Public Function U16() As Integer
        Dim v = buf(Pos) Or (CInt(buf(Pos + 1)) << 8) : Pos += 2 : Return v
    End Function
    Public Function Int() As Integer
        Dim v = BitConverter.ToInt32(buf, Pos) : Pos += 4 : Return v
    End Function
    Public Function UInt() As UInteger
        Dim v = BitConverter.ToUInt32(buf, Pos) : Pos += 4 : Return v
    End Function
    Public Function Long64() As Long
        Dim v = BitConverter.ToInt64(buf, Pos) : Pos += 8 : Return v
    End Function
    Public Function Bytes(n As Integer) As Byte()
        Dim b(n - 1) As Byte
        Array.Copy(buf, Pos, b, 0, n) : Pos += n : Return b
    End Function
    Public Function Unicode(chars As Integer) As String
        Dim s = Encoding.Unicode.GetString(buf, Pos, chars * 2) : Pos += chars * 2 : Return s
    End Function
    Public Function BVarChar() As String
        Return Unicode([Byte]())
    End Function
    Public Function UsVarChar() As String
        Return Unicode(U16())
    End Function

    ''' <summary>Skips ALL_HEADERS (MS-TDS 2.2.5.3) if present.</summary>
    Public Sub SkipAllHeaders()
        If Remaining < 4 Then Return
        Dim total = BitConverter.ToInt32(buf, Pos)
        If total >= 4 AndAlso total <= Remaining Then
            ' sanity: the first header's length must fit inside
            If total = 4 OrElse (total >= 10 AndAlso BitConverter.ToInt32(buf, Pos + 4) <= total - 4) Then
                Pos += total
            End If
        End If
    End Sub

    ''' <summary>Reads a TYPE_INFO (MS-TDS 2.2.5.6) into p.</summary>
    Public Sub TypeInfo(p As RpcParam)
        p.WireType = [Byte]()
        Select Case p.WireType
            Case TdsType.NULLTYPE, TdsType.INT1, TdsType.BIT, TdsType.INT2, TdsType.INT4, TdsType.DATETIM4, TdsType.FLT4,
                 TdsType.MONEY, TdsType.DATETIME, TdsType.FLT8, TdsType.MONEY4, TdsType.INT8, TdsType.DATEN
                ' fixed length, nothing more
            Case TdsType.GUIDTYPE, TdsType.INTN, TdsType.BITN, TdsType.FLTN, TdsType.MONEYN, TdsType.DATETIMN,
                 TdsType.CHARTYPE, TdsType.VARCHARTYPE, TdsType.BINARYTYPE, TdsType.VARBINARYTYPE
                p.MaxLen = [Byte]()
            Case TdsType.DECIMALN, TdsType.NUMERICN, TdsType.DECIMALTYPE, TdsType.NUMERICTYPE
                p.MaxLen = [Byte]() : p.Precision = [Byte]() : p.Scale = [Byte]()
            Case TdsType.TIMEN, TdsType.DATETIME2N, TdsType.DATETIMEOFFSETN
                p.Scale = [Byte]()
            Case TdsType.BIGVARBINARY, TdsType.BIGBINARY
                p.MaxLen = U16()
            Case TdsType.BIGVARCHAR, TdsType.BIGCHAR, TdsType.NVARCHAR, TdsType.NCHAR
                p.MaxLen = U16() : Pos += 5
            Case TdsType.TEXTTYPE, TdsType.NTEXT
                p.MaxLen = Int() : Pos += 5
            Case TdsType.IMAGE
                p.MaxLen = Int()
            Case TdsType.XMLTYPE
                Dim schemaPresent = [Byte]()
                If schemaPresent <> 0 Then
                    BVarChar() : BVarChar() : UsVarChar()
                End If
                p.MaxLen = &HFFFF
            Case TdsType.SSVARIANT
                p.MaxLen = Int()
            Case TdsType.TVP
                ' TVP_TYPE_INFO: names, TVP_COLMETADATA, optional ordering tokens, TVP_END_TOKEN
                Dim tv As New TvpValue()
                BVarChar() : BVarChar() : tv.TypeName = BVarChar()
                Dim count = U16()
                If count <> &HFFFF Then
                    For k = 1 To count
                        UInt() : U16()
                        Dim col As New RpcParam()
                        TypeInfo(col)
                        col.Name = BVarChar()
                        tv.Columns.Add(col)
                    Next
                End If
                Do
                    Dim tok = [Byte]()
                    If tok = 0 Then Exit Do
                    Dim n = U16()
                    Pos += n * If(tok = &H10, 3, 2)
                Loop
                p.Tvp = tv
            Case Else
                Throw New NotSupportedException("parameter type 0x" & p.WireType.ToString("X2") & " is not supported by the SQL Server stand-in")
        End Select
    End Sub

    Private Shared ReadOnly Epoch1900 As New DateTime(1900, 1, 1)

    ''' <summary>Reads a value of the type in p (after TypeInfo).</summary>
    Public Sub Value(p As RpcParam)
        Select Case p.WireType
            Case TdsType.NULLTYPE : p.Value = DBNull.Value
            Case TdsType.INT1 : p.Value = CInt([Byte]())
            Case TdsType.BIT : p.Value = [Byte]() <> 0
            Case TdsType.INT2 : p.Value = CShort(BitConverter.ToInt16(Bytes(2), 0))
            Case TdsType.INT4 : p.Value = Int()
            Case TdsType.INT8 : p.Value = Long64()
            Case TdsType.FLT4 : p.Value = BitConverter.ToSingle(Bytes(4), 0)
            Case TdsType.FLT8 : p.Value = BitConverter.ToDouble(Bytes(8), 0)
            Case TdsType.MONEY : p.Value = ReadMoney(8)
            Case TdsType.MONEY4 : p.Value = ReadMoney(4)
            Case TdsType.DATETIME : p.Value = ReadDateTime(8)
            Case TdsType.DATETIM4 : p.Value = ReadDateTime(4)
            Case Else
                ReadVarValue(p)
        End Select
    End Sub

    Private Function ReadMoney(n As Integer) As Decimal
        If n = 4 Then Return Int() / 10000D
        Dim hi = CLng(Int()), lo = CLng(UInt())
        Return ((hi << 32) Or lo) / 10000D
    End Function

    Private Function ReadDateTime(n As Integer) As DateTime
        If n = 4 Then
            Dim days = U16(), mins = U16()
            Return Epoch1900.AddDays(days).AddMinutes(mins)
        End If
        Dim d = Int(), t = UInt()
        Return Epoch1900.AddDays(d).AddTicks(CLng(Math.Round(t * (TimeSpan.TicksPerSecond / 300.0))))
    End Function

    Private Function ReadTime(len As Integer, scale As Integer) As TimeSpan
        Dim v As Long = 0
        For i = 0 To len - 1
            v = v Or (CLng([Byte]()) << (8 * i))
        Next
        For i = scale To 6 : v *= 10 : Next
        Return New TimeSpan(v)
    End Function

    Private Function ReadDate() As DateTime
        Dim d = CInt([Byte]()) Or (CInt([Byte]()) << 8) Or (CInt([Byte]()) << 16)
        Return New DateTime(1, 1, 1).AddDays(d)
    End Function

    Private Shared Function TimeLen(scale As Integer) As Integer
        If scale <= 2 Then Return 3
        If scale <= 4 Then Return 4
        Return 5
    End Function

    Private Sub ReadVarValue(p As RpcParam)
        Dim t = p.WireType
        Select Case t
            Case TdsType.BIGVARBINARY, TdsType.BIGBINARY, TdsType.BIGVARCHAR, TdsType.BIGCHAR, TdsType.NVARCHAR, TdsType.NCHAR, TdsType.XMLTYPE
                Dim data As Byte()
                If p.MaxLen = &HFFFF Then
                    data = ReadPlp()
                Else
                    Dim n = U16()
                    data = If(n = &HFFFF, Nothing, Bytes(n))
                End If
                p.Value = Decode(t, data)
            Case TdsType.TEXTTYPE, TdsType.NTEXT, TdsType.IMAGE
                Dim n = Int()
                p.Value = Decode(t, If(n = -1, Nothing, Bytes(n)))
            Case TdsType.TVP
                Do
                    Dim tok = [Byte]()
                    If tok <> 1 Then Exit Do
                    Dim row(p.Tvp.Columns.Count - 1) As Object
                    For k = 0 To p.Tvp.Columns.Count - 1
                        Value(p.Tvp.Columns(k))
                        row(k) = p.Tvp.Columns(k).Value
                    Next
                    p.Tvp.Rows.Add(row)
                Loop
                p.Value = DBNull.Value
            Case TdsType.SSVARIANT
                Dim n = Int()
                ' In this stub a sql_variant parameter's bytes are skipped and its value becomes
                ' NULL. SQL Server reads the value together with its embedded base type.
                If n > 0 Then Pos += n
                p.Value = DBNull.Value
            Case Else
                Dim n = CInt([Byte]())
                If n = 0 Then p.Value = DBNull.Value : Return
                Select Case t
                    Case TdsType.INTN
                        Select Case n
                            Case 1 : p.Value = CInt([Byte]())
                            Case 2 : p.Value = CShort(BitConverter.ToInt16(Bytes(2), 0))
                            Case 4 : p.Value = Int()
                            Case Else : p.Value = Long64()
                        End Select
                    Case TdsType.BITN : p.Value = [Byte]() <> 0
                    Case TdsType.FLTN
                        If n = 4 Then p.Value = BitConverter.ToSingle(Bytes(4), 0) Else p.Value = BitConverter.ToDouble(Bytes(8), 0)
                    Case TdsType.MONEYN : p.Value = ReadMoney(n)
                    Case TdsType.DATETIMN : p.Value = ReadDateTime(n)
                    Case TdsType.GUIDTYPE : p.Value = New Guid(Bytes(16)).ToString()
                    Case TdsType.DECIMALN, TdsType.NUMERICN, TdsType.DECIMALTYPE, TdsType.NUMERICTYPE
                        Dim sign = [Byte]()
                        Dim mag = Bytes(n - 1)
                        Dim ext(mag.Length) As Byte
                        Array.Copy(mag, ext, mag.Length)
                        Dim bi As New BigInteger(ext)
                        If sign = 0 Then bi = -bi
                        Dim d As Decimal
                        Try
                            d = CDec(bi) / TdsWriter.Pow10(p.Scale)
                            p.Value = d
                        Catch ex As OverflowException
                            ' Values beyond the range of .NET Decimal fall back to Double here.
                            ' This loses digits that SQL Server's decimal, with precision up to
                            ' 38, would keep.
                            p.Value = CDbl(bi) / Math.Pow(10, p.Scale)
                        End Try
                    Case TdsType.DATEN : p.Value = ReadDate()
                    Case TdsType.TIMEN : p.Value = ReadTime(n, p.Scale)
                    Case TdsType.DATETIME2N
                        Dim tm = ReadTime(TimeLen(p.Scale), p.Scale)
                        p.Value = ReadDate().Add(tm)
                    Case TdsType.DATETIMEOFFSETN
                        Dim tm = ReadTime(TimeLen(p.Scale), p.Scale)
                        Dim utc = ReadDate().Add(tm)
                        Dim off = CShort(BitConverter.ToInt16(Bytes(2), 0))
                        ' The offset is added to the stored UTC time and then dropped. The
                        ' parameter therefore arrives as a plain local DateTime with no offset,
                        ' whereas SQL Server keeps a datetimeoffset value together with its
                        ' offset.
                        p.Value = utc.AddMinutes(off)
                    Case TdsType.CHARTYPE, TdsType.VARCHARTYPE : p.Value = TdsType.Ansi.GetString(Bytes(n))
                    Case TdsType.BINARYTYPE, TdsType.VARBINARYTYPE : p.Value = Bytes(n)
                    Case Else
                        Pos += n : p.Value = DBNull.Value
                End Select
        End Select
    End Sub

    Private Function ReadPlp() As Byte()
        Dim total = Long64()
        If total = -1L Then Return Nothing
        Dim ms As New MemoryStream()
        Do
            Dim n = Int()
            If n = 0 Then Exit Do
            ms.Write(buf, Pos, n) : Pos += n
        Loop
        Return ms.ToArray()
    End Function

    Private Shared Function Decode(t As Byte, data As Byte()) As Object
        If data Is Nothing Then Return DBNull.Value
        Select Case t
            Case TdsType.NVARCHAR, TdsType.NCHAR, TdsType.NTEXT, TdsType.XMLTYPE
                Return Encoding.Unicode.GetString(data)
            Case TdsType.BIGVARCHAR, TdsType.BIGCHAR, TdsType.TEXTTYPE
                Return TdsType.Ansi.GetString(data)
            Case Else
                Return data
        End Select
    End Function
End Class
