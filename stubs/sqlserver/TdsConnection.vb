' Stand-in for SQL Server: SQL Server can't be had here, so this program speaks TDS
' (MS-TDS) and runs the work on MariaDB.
' This file: one client TCP connection: PRELOGIN, LOGIN7, the MARS session layer (MC-SMP),
' TDS packets in and out, and handing each request to the worker that runs it on MariaDB.
Imports System.Collections.Concurrent
Imports System.IO
Imports System.Net.Sockets
Imports System.Text
Imports System.Threading

''' <summary>A MARS session (or the whole connection when MARS is off).</summary>
Public Class Session
    Public Id As Integer                    ' SMP session id; -1 when MARS is not in use
    Public RecvCount As UInteger            ' SMP DATA packets received
    Public Advertised As UInteger           ' the receive window we last told the client
    Public SendSeq As UInteger              ' SMP DATA packets sent
    Public ClientHighwater As UInteger = 4  ' the client accepts DATA while SendSeq < this
    Public ReadOnly OutQueue As New Queue(Of Byte())
    Public ReadOnly Pending As New MemoryStream()   ' raw TDS bytes not yet cut into packets
    Public Msg As New MemoryStream()        ' the TDS message being assembled
    Public MsgType As Integer = -1
    Public MsgStatus As Integer
    Public Closed As Boolean
End Class

Public Class WorkItem
    Public Session As Session
    Public Type As Integer
    Public Status As Integer
    Public Payload As Byte()
End Class

Public Class TdsConnection
    Private Const SMP_SYN As Integer = 1, SMP_ACK As Integer = 2, SMP_FIN As Integer = 4, SMP_DATA As Integer = 8
    Private Const WINDOW As UInteger = 16

    Private Shared nextSpid As Integer = 50

    Private ReadOnly client As TcpClient
    Private ReadOnly stream As NetworkStream
    Private ReadOnly writeLock As New Object()
    Private ReadOnly sessions As New Dictionary(Of Integer, Session)
    Private ReadOnly work As New BlockingCollection(Of WorkItem)()
    Private ReadOnly raw As New Session With {.Id = -1}
    Private packetSize As Integer = 4096
    Private ReadOnly spid As Integer
    Private backend As MariaBackend
    Private database As String = "dalneza"
    Private clientMars As Boolean

    Public Sub New(c As TcpClient)
        client = c
        client.NoDelay = True
        stream = c.GetStream()
        spid = Interlocked.Increment(nextSpid)
    End Sub

    Public Sub Run()
        Dim worker As Thread = Nothing
        Try
            If Not Handshake() Then Return
            worker = New Thread(AddressOf WorkLoop) With {.IsBackground = True, .Name = "tds-worker-" & spid}
            worker.Start()
            ReadLoop()
        Catch ex As IOException
        Catch ex As SocketException
        Catch ex As ObjectDisposedException
        Catch ex As Exception
            Program.Log("connection " & spid & ": " & ex.ToString())
        Finally
            work.CompleteAdding()
            If worker IsNot Nothing Then worker.Join(30000)
            Try : client.Close() : Catch : End Try
            If backend IsNot Nothing Then backend.Dispose()
            Program.Log("connection " & spid & " closed")
        End Try
    End Sub

    ' ---- raw I/O ----------------------------------------------------------------------

    Private Sub ReadExact(buf As Byte(), off As Integer, n As Integer)
        While n > 0
            Dim r = stream.Read(buf, off, n)
            If r <= 0 Then Throw New IOException("connection closed")
            off += r : n -= r
        End While
    End Sub

    ''' <summary>Reads one whole TDS message straight from TCP (before MARS starts).</summary>
    Private Function ReadRawMessage(ByRef type As Integer) As Byte()
        Dim ms As New MemoryStream()
        Dim hdr(7) As Byte
        Do
            ReadExact(hdr, 0, 8)
            type = hdr(0)
            Dim len = (CInt(hdr(2)) << 8) Or hdr(3)
            Dim body(len - 9) As Byte
            ReadExact(body, 0, len - 8)
            ms.Write(body, 0, body.Length)
            If (hdr(1) And 1) <> 0 Then Exit Do
        Loop
        Return ms.ToArray()
    End Function

    ''' <summary>Cuts a token stream into TDS packets (type 4, tabular result).</summary>
    Private Function Packetize(data As Byte()) As List(Of Byte())
        Dim list As New List(Of Byte())
        Dim maxBody = packetSize - 8
        Dim off = 0, id = 1
        Do
            Dim n = Math.Min(maxBody, data.Length - off)
            Dim last = off + n >= data.Length
            Dim p(n + 7) As Byte
            p(0) = 4 : p(1) = CByte(If(last, 1, 0))
            p(2) = CByte(((n + 8) >> 8) And &HFF) : p(3) = CByte((n + 8) And &HFF)
            p(4) = CByte((spid >> 8) And &HFF) : p(5) = CByte(spid And &HFF)
            p(6) = CByte(id And &HFF) : p(7) = 0
            Array.Copy(data, off, p, 8, n)
            list.Add(p)
            off += n : id += 1
            If last Then Exit Do
        Loop
        Return list
    End Function

    Private Sub WriteRaw(data As Byte())
        SyncLock writeLock
            For Each p In Packetize(data)
                stream.Write(p, 0, p.Length)
            Next
            stream.Flush()
        End SyncLock
    End Sub

    ' ---- PRELOGIN and LOGIN7 ------------------------------------------------------------

    Private Function Handshake() As Boolean
        Do
            Dim type As Integer
            Dim msg = ReadRawMessage(type)
            Select Case type
                Case &H12 : WriteRaw(PreLoginResponse(msg))
                Case &H10
                    Dim resp = Login(msg)
                    WriteRaw(resp)
                    Return backend IsNot Nothing
                Case Else
                    Program.Log("connection " & spid & ": unexpected message type " & type & " before login")
                    Return False
            End Select
        Loop
    End Function

    Private Function PreLoginResponse(req As Byte()) As Byte()
        ' find the client's MARS option
        Dim i = 0
        While i < req.Length AndAlso req(i) <> &HFF
            Dim tok = req(i)
            Dim off = (CInt(req(i + 1)) << 8) Or req(i + 2)
            Dim len = (CInt(req(i + 3)) << 8) Or req(i + 4)
            If tok = 4 AndAlso len >= 1 AndAlso off < req.Length Then clientMars = req(off) <> 0
            i += 5
        End While
        ' options: VERSION, ENCRYPTION, INSTOPT, THREADID, MARS
        Dim opts As New List(Of KeyValuePair(Of Byte, Byte()))
        opts.Add(New KeyValuePair(Of Byte, Byte())(0, New Byte() {11, 0, &H8, &H34, 0, 0}))
        ' Whatever the client asks for, the stub always answers that encryption is not supported,
        ' so the connection never switches to TLS; SQL Server can offer and negotiate encryption
        ' at this step.
        opts.Add(New KeyValuePair(Of Byte, Byte())(1, New Byte() {2}))          ' ENCRYPT_NOT_SUP
        opts.Add(New KeyValuePair(Of Byte, Byte())(2, New Byte() {0}))
        opts.Add(New KeyValuePair(Of Byte, Byte())(3, New Byte() {}))
        opts.Add(New KeyValuePair(Of Byte, Byte())(4, New Byte() {CByte(If(clientMars, 1, 0))}))
        Dim headLen = opts.Count * 5 + 1
        Dim ms As New MemoryStream()
        Dim dataOff = headLen
        For Each o In opts
            ms.WriteByte(o.Key)
            ms.WriteByte(CByte(dataOff >> 8)) : ms.WriteByte(CByte(dataOff And &HFF))
            ms.WriteByte(CByte(o.Value.Length >> 8)) : ms.WriteByte(CByte(o.Value.Length And &HFF))
            dataOff += o.Value.Length
        Next
        ms.WriteByte(&HFF)
        For Each o In opts : ms.Write(o.Value, 0, o.Value.Length) : Next
        Return ms.ToArray()
    End Function

    ''' <summary>
    ''' No password or other credential is checked here: any user name is logged in as long as the
    ''' MariaDB connection opens, and that is the only way login fails. SQL Server instead checks
    ''' the credentials and refuses bad ones with error 18456.
    ''' </summary>
    Private Function Login(req As Byte()) As Byte()
        Dim r As New TdsReader(req)
        r.Pos = 4
        Dim tdsVer = r.Bytes(4)
        Dim reqPacket = BitConverter.ToInt32(req, 8)
        Dim GetStr = Function(at As Integer) As String
                         Dim off = BitConverter.ToUInt16(req, at), len = BitConverter.ToUInt16(req, at + 2)
                         If len = 0 OrElse off + len * 2 > req.Length Then Return ""
                         Return Encoding.Unicode.GetString(req, off, len * 2)
                     End Function
        Dim user = GetStr(40)
        Dim db = GetStr(68)
        If db <> "" Then database = db
        If reqPacket >= 512 AndAlso reqPacket <= 32767 Then packetSize = reqPacket Else packetSize = 8000
        Dim w As New TdsWriter()
        Try
            backend = New MariaBackend(Program.MariaConnectionString, database)
        Catch ex As Exception
            Program.Log("connection " & spid & ": cannot open MariaDB: " & ex.Message)
            w.ErrorToken(18456, 1, 14, "Login failed for user '" & user & "'. (MariaDB: " & ex.Message & ")")
            w.Done(TdsWriter.TOKEN_DONE, TdsWriter.DONE_ERROR, 0, 0)
            backend = Nothing
            Return w.ToArray()
        End Try
        w.EnvChangeString(1, database, "master")
        w.ErrorToken(5701, 2, 0, "Changed database context to '" & database & "'.", info:=True)
        w.EnvChangeBytes(7, TdsType.DefaultCollation, Nothing)
        w.EnvChangeString(2, "us_english", "")
        w.ErrorToken(5703, 1, 0, "Changed language setting to us_english.", info:=True)
        ' LOGINACK carries the TDS version as the client sent it, but big-endian
        Dim verBE = New Byte() {tdsVer(3), tdsVer(2), tdsVer(1), tdsVer(0)}
        If verBE(0) > &H74 Then verBE = New Byte() {&H74, 0, 0, 4}
        w.LoginAck(verBE, "Microsoft SQL Server", New Byte() {11, 0, &H8, &H34})
        w.EnvChangeString(4, packetSize.ToString(), "4096")
        w.Done(TdsWriter.TOKEN_DONE, TdsWriter.DONE_FINAL, 0, 0)
        Program.Log("connection " & spid & ": login user=" & user & " db=" & database & " packet=" & packetSize & " mars=" & clientMars)
        Return w.ToArray()
    End Function

    ' ---- after login: TDS packets, possibly inside SMP ---------------------------------------

    Private Sub ReadLoop()
        Dim first(0) As Byte
        Dim smpHdr(15) As Byte
        Dim tdsHdr(7) As Byte
        Do
            ReadExact(first, 0, 1)
            If first(0) = &H53 Then
                smpHdr(0) = &H53
                ReadExact(smpHdr, 1, 15)
                Dim flags = smpHdr(1)
                Dim sid = BitConverter.ToUInt16(smpHdr, 2)
                Dim len = BitConverter.ToInt32(smpHdr, 4)
                Dim seq = BitConverter.ToUInt32(smpHdr, 8)
                Dim wnd = BitConverter.ToUInt32(smpHdr, 12)
                Dim payload(len - 17) As Byte
                If len > 16 Then ReadExact(payload, 0, len - 16)
                HandleSmp(flags, sid, wnd, payload)
            Else
                tdsHdr(0) = first(0)
                ReadExact(tdsHdr, 1, 7)
                Dim len = (CInt(tdsHdr(2)) << 8) Or tdsHdr(3)
                Dim pkt(len - 1) As Byte
                Array.Copy(tdsHdr, pkt, 8)
                ReadExact(pkt, 8, len - 8)
                FeedTds(raw, pkt, 0, pkt.Length)
            End If
        Loop
    End Sub

    Private Sub HandleSmp(flags As Integer, sid As Integer, wnd As UInteger, payload As Byte())
        Dim s As Session = Nothing
        SyncLock writeLock
            sessions.TryGetValue(sid, s)
            If (flags And SMP_SYN) <> 0 Then
                ' The client takes our window to be 4 until told otherwise. No ACK here: the
                ' client may not have registered the session yet when it would arrive.
                s = New Session With {.Id = sid, .ClientHighwater = wnd, .Advertised = 4UI}
                sessions(sid) = s
                Return
            End If
            If s Is Nothing Then Return
            If wnd > s.ClientHighwater Then s.ClientHighwater = wnd
            If (flags And SMP_FIN) <> 0 Then
                s.Closed = True
                sessions.Remove(sid)
                Return
            End If
            If (flags And SMP_DATA) <> 0 Then
                s.RecvCount += 1UI
                If s.Advertised - s.RecvCount < WINDOW \ 2 Then
                    s.Advertised = s.RecvCount + WINDOW
                    SendControl(s, SMP_ACK)
                End If
            End If
        End SyncLock
        If (flags And SMP_DATA) <> 0 Then
            FeedTds(s, payload, 0, payload.Length)
        Else
            Pump(s)
        End If
    End Sub

    ''' <summary>Must be called holding writeLock.</summary>
    Private Sub SendControl(s As Session, flags As Integer)
        Dim h = SmpHeader(flags, s.Id, 16, If(s.SendSeq = 0UI, 0UI, s.SendSeq - 1UI), s.Advertised)
        stream.Write(h, 0, h.Length)
        stream.Flush()
    End Sub

    Private Shared Function SmpHeader(flags As Integer, sid As Integer, len As Integer, seq As UInteger, wnd As UInteger) As Byte()
        Dim h(15) As Byte
        h(0) = &H53 : h(1) = CByte(flags)
        h(2) = CByte(sid And &HFF) : h(3) = CByte((sid >> 8) And &HFF)
        Array.Copy(BitConverter.GetBytes(len), 0, h, 4, 4)
        Array.Copy(BitConverter.GetBytes(seq), 0, h, 8, 4)
        Array.Copy(BitConverter.GetBytes(wnd), 0, h, 12, 4)
        Return h
    End Function

    ''' <summary>Takes raw TDS bytes of a session, cuts them into packets and assembles messages.</summary>
    Private Sub FeedTds(s As Session, data As Byte(), off As Integer, n As Integer)
        s.Pending.Write(data, off, n)
        Do
            Dim buf = s.Pending.GetBuffer()
            Dim avail = CInt(s.Pending.Length)
            If avail < 8 Then Exit Do
            Dim len = (CInt(buf(2)) << 8) Or buf(3)
            If len < 8 Then Throw New IOException("bad TDS packet length")
            If avail < len Then Exit Do
            Dim type = buf(0), status = buf(1)
            If type = 6 Then
                ' ATTENTION: answered in order, after whatever is running
                work.Add(New WorkItem With {.Session = s, .Type = 6})
            Else
                If s.MsgType < 0 Then s.MsgType = type : s.MsgStatus = status
                s.Msg.Write(buf, 8, len - 8)
                If (status And 1) <> 0 Then
                    If (status And 2) = 0 Then
                        work.Add(New WorkItem With {.Session = s, .Type = s.MsgType, .Status = s.MsgStatus, .Payload = s.Msg.ToArray()})
                    End If
                    s.Msg = New MemoryStream()
                    s.MsgType = -1
                End If
            End If
            ' drop the packet from Pending
            Dim rest = avail - len
            Dim tmp(rest - 1) As Byte
            Array.Copy(buf, len, tmp, 0, rest)
            s.Pending.SetLength(0)
            s.Pending.Write(tmp, 0, rest)
        Loop
    End Sub

    ''' <summary>Queues a response for a session and sends what the windows allow.</summary>
    Private Sub Send(s As Session, tokens As Byte())
        Dim pkts = Packetize(tokens)
        SyncLock writeLock
            If s.Id >= 0 AndAlso s.Closed Then Return
            For Each p In pkts : s.OutQueue.Enqueue(p) : Next
        End SyncLock
        Pump(s)
    End Sub

    Private Sub Pump(s As Session)
        If s Is Nothing Then Return
        SyncLock writeLock
            Dim wrote = False
            While s.OutQueue.Count > 0 AndAlso (s.Id < 0 OrElse s.SendSeq < s.ClientHighwater)
                Dim p = s.OutQueue.Dequeue()
                If s.Id >= 0 Then
                    Dim h = SmpHeader(SMP_DATA, s.Id, p.Length + 16, s.SendSeq, s.Advertised)
                    s.SendSeq += 1UI
                    stream.Write(h, 0, h.Length)
                End If
                stream.Write(p, 0, p.Length)
                wrote = True
            End While
            If wrote Then stream.Flush()
        End SyncLock
    End Sub

    ' ---- the worker: runs requests one after the other on the MariaDB connection ------------

    Private Sub WorkLoop()
        Try
            For Each item In work.GetConsumingEnumerable()
                Dim resp As Byte()
                Try
                    resp = Handle(item)
                Catch ex As Exception
                    Program.Log("connection " & spid & ": request failed: " & ex.ToString())
                    Dim w As New TdsWriter()
                    w.ErrorToken(50000, 1, 16, "SQL Server stand-in: " & ex.Message)
                    w.Done(TdsWriter.TOKEN_DONE, TdsWriter.DONE_ERROR, 0, 0)
                    resp = w.ToArray()
                End Try
                Try
                    Send(item.Session, resp)
                Catch ex As Exception
                    Exit For
                End Try
            Next
        Catch ex As Exception
            Program.Log("connection " & spid & ": worker: " & ex.ToString())
        End Try
    End Sub

    Private Function Handle(item As WorkItem) As Byte()
        Dim w As New TdsWriter()
        ' An ATTENTION does not cancel anything in this stub: the request already running finishes
        ' and sends its full result first, and only then is this DONE with the attention flag
        ' sent. SQL Server stops the running request when the attention arrives.
        If item.Type = 6 Then
            w.Done(TdsWriter.TOKEN_DONE, TdsWriter.DONE_ATTN, 0, 0)
            Return w.ToArray()
        End If
        If (item.Status And &H18) <> 0 Then
            ' RESETCONNECTION / RESETCONNECTIONSKIPTRAN: what sp_reset_connection would do
            If (item.Status And &H10) = 0 Then backend.ResetConnection()
            w.EnvChangeBytes(18, Nothing, Nothing)
        End If
        Select Case item.Type
            Case 1 : RequestHandler.SqlBatch(backend, item.Payload, w)
            Case 3 : RequestHandler.Rpc(backend, item.Payload, w)
            Case 14 : RequestHandler.TransactionManager(backend, item.Payload, w)
            ' Only SQL batch (1), RPC (3) and transaction manager (14) messages are run. Bulk load
            ' (type 7), which SQL Server accepts, ends up here and gets an error instead.
            Case Else
                w.ErrorToken(50000, 1, 16, "SQL Server stand-in: message type " & item.Type & " is not supported")
                w.Done(TdsWriter.TOKEN_DONE, TdsWriter.DONE_ERROR, 0, 0)
        End Select
        Return w.ToArray()
    End Function
End Class
