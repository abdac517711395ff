' Stand-in for SLLOT7's management server (SQL Server), which is also its licence server. It listens on
' 127.0.0.1:14330 and speaks just enough TDS for Mono's SqlClient. As a licence server stand-in it always
' refuses: every SELECT from usertb returns no row (every ID is refused, so the program runs in trial
' mode), every UPDATE changes no row, and any other statement, such as the INSERT that creates an ID, is
' refused with an error. SELECT GETDATE() returns this machine's time. No key, row or setting lets an ID pass.
Imports System.Collections.Generic
Imports System.IO
Imports System.Net
Imports System.Net.Sockets
Imports System.Text
Imports System.Threading

Module Server
    Const Port As Integer = 14330

    Sub Main()
        Dim listener As New TcpListener(IPAddress.Loopback, Port)
        listener.Start()
        Console.WriteLine("SllotTds listening on 127.0.0.1:" & Port)
        Do
            Dim client As TcpClient = listener.AcceptTcpClient()
            Dim worker As New Thread(Sub() Serve(client))
            worker.IsBackground = True
            worker.Start()
        Loop
    End Sub

    Sub Serve(client As TcpClient)
        Using client
            Dim stream As NetworkStream = client.GetStream()
            Try
                Do
                    Dim type As Byte
                    Dim message As Byte() = ReadMessage(stream, type)
                    Select Case type
                        Case &H12 : Send(stream, PreLoginReply())
                        Case &H10 : Send(stream, LoginReply())
                        Case &H1 : Send(stream, Answer(BatchText(message), &HFD))
                        Case &H3 : Send(stream, Answer(RpcText(message), &HFE))
                        Case &H6 ' attention: nothing is running, so there is nothing to cancel
                            Send(stream, Done(&HFD, &H20, 0))
                    End Select
                Loop
            Catch ex As IOException
            Catch ex As EndOfStreamException
            End Try
        End Using
    End Sub

    ' One TDS message: the packets' payloads up to the one whose status marks the end.
    Function ReadMessage(stream As Stream, ByRef type As Byte) As Byte()
        Dim message As New MemoryStream
        Dim header(7) As Byte
        Do
            ReadExactly(stream, header)
            type = header(0)
            Dim payload(header(2) * 256 + header(3) - 9) As Byte
            ReadExactly(stream, payload)
            message.Write(payload, 0, payload.Length)
        Loop Until (header(1) And 1) = 1
        Return message.ToArray()
    End Function

    Sub ReadExactly(stream As Stream, buffer As Byte())
        Dim done As Integer = 0
        While done < buffer.Length
            Dim n As Integer = stream.Read(buffer, done, buffer.Length - done)
            If n = 0 Then Throw New EndOfStreamException()
            done += n
        End While
    End Sub

    ' A reply message (type 4) in one packet.
    Sub Send(stream As Stream, payload As Byte())
        Dim length As Integer = payload.Length + 8
        Dim header As Byte() = {4, 1, CByte(length >> 8), CByte(length And 255), 0, 0, 1, 0}
        stream.Write(header, 0, 8)
        stream.Write(payload, 0, payload.Length)
    End Sub

    ' Options VERSION, ENCRYPTION (2: not supported, so no TLS), INSTOPT, THREADID (empty), MARS, then their data.
    Function PreLoginReply() As Byte()
        Return {0, 0, 26, 0, 6, 1, 0, 32, 0, 1, 2, 0, 33, 0, 1, 3, 0, 34, 0, 0, 4, 0, 34, 0, 1, &HFF,
                14, 0, 0, 0, 0, 0, 2, 0, 0}
    End Function

    ' LOGINACK, the SQL collation (ENVCHANGE 7) and DONE.
    Function LoginReply() As Byte()
        Dim reply As New List(Of Byte)
        Dim ack As New List(Of Byte) From {1, &H74, 0, 0, 4}
        ack.AddRange(BVarChar("SllotTds"))
        ack.AddRange({14, 0, 0, 0})
        reply.Add(&HAD) : reply.AddRange(BitConverter.GetBytes(CUShort(ack.Count))) : reply.AddRange(ack)
        reply.AddRange({&HE3, 8, 0, 7, 5, 9, 4, &HD0, 0, &H34, 0})
        reply.AddRange(Done(&HFD, 0, 0))
        Return reply.ToArray()
    End Function

    ' SQLBatch: ALL_HEADERS, then the statement as UTF-16.
    Function BatchText(message As Byte()) As String
        Dim skip As Integer = BitConverter.ToInt32(message, 0)
        Return Encoding.Unicode.GetString(message, skip, message.Length - skip)
    End Function

    ' RPC sp_executesql: ALL_HEADERS, proc id (4), options (2), then the first parameter, the statement:
    ' empty name, status, NVARCHAR type with its max length and collation, then the value (PLP when the max is FFFF).
    Function RpcText(message As Byte()) As String
        Dim at As Integer = BitConverter.ToInt32(message, 0) + 4 + 2 + 1 + 1 + 1
        Dim maxLength As Integer = BitConverter.ToUInt16(message, at)
        at += 2 + 5
        If maxLength <> &HFFFF Then Return Encoding.Unicode.GetString(message, at + 2, BitConverter.ToUInt16(message, at))
        Dim text As New StringBuilder
        at += 8
        Do
            Dim chunk As Integer = BitConverter.ToInt32(message, at)
            If chunk = 0 Then Return text.ToString()
            text.Append(Encoding.Unicode.GetString(message, at + 4, chunk))
            at += 4 + chunk
        Loop
    End Function

    ' The licence server's answer to one statement; doneToken is DONE (batch) or DONEPROC (RPC).
    Function Answer(statement As String, doneToken As Byte) As Byte()
        Dim sql As String = statement.Trim().ToUpperInvariant()
        Dim reply As New List(Of Byte)
        If sql = "SELECT GETDATE()" Then
            reply.AddRange(ColumnMetadata(&H3D))
            Dim now As DateTime = DateTime.Now
            reply.Add(&HD1)
            reply.AddRange(BitConverter.GetBytes(CInt((now.Date - New DateTime(1900, 1, 1)).TotalDays)))
            reply.AddRange(BitConverter.GetBytes(CUInt(Math.Floor(now.TimeOfDay.TotalMilliseconds * 300 / 1000))))
            reply.AddRange(Done(doneToken, &H10, 1))
        ElseIf sql.StartsWith("SELECT") Then
            reply.AddRange(ColumnMetadata(&H38))
            reply.AddRange(Done(doneToken, &H10, 0))
        ElseIf sql.StartsWith("UPDATE") Then
            reply.AddRange(Done(doneToken, &H10, 0))
        Else
            Dim text As String = "The management server stand-in refuses this statement."
            Dim body As New List(Of Byte)
            body.AddRange(BitConverter.GetBytes(50000)) : body.Add(1) : body.Add(16)
            body.AddRange(BitConverter.GetBytes(CUShort(text.Length))) : body.AddRange(Encoding.Unicode.GetBytes(text))
            body.AddRange(BVarChar("SllotTds")) : body.Add(0) : body.AddRange(BitConverter.GetBytes(1))
            reply.Add(&HAA) : reply.AddRange(BitConverter.GetBytes(CUShort(body.Count))) : reply.AddRange(body)
            reply.AddRange(Done(doneToken, 2, 0))
        End If
        Return reply.ToArray()
    End Function

    ' COLMETADATA with one column of a fixed-length type (INT4 38 or DATETIME 3D).
    Function ColumnMetadata(type As Byte) As Byte()
        Dim columns As New List(Of Byte) From {&H81, 1, 0, 0, 0, 0, 0, 0, 0, type}
        columns.AddRange(BVarChar("c"))
        Return columns.ToArray()
    End Function

    Function Done(token As Byte, status As UShort, count As Long) As Byte()
        Dim d As New List(Of Byte) From {token}
        d.AddRange(BitConverter.GetBytes(status))
        d.AddRange({0, 0})
        d.AddRange(BitConverter.GetBytes(count))
        Return d.ToArray()
    End Function

    Function BVarChar(text As String) As Byte()
        Dim b As New List(Of Byte) From {CByte(text.Length)}
        b.AddRange(Encoding.Unicode.GetBytes(text))
        Return b.ToArray()
    End Function
End Module
