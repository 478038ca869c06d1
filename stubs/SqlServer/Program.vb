' SqlServer: a stand-in for SQL Server for this project's tests and tries.
' It speaks enough TDS 7.4 for System.Data.SqlClient (as measured with Mono 6.8's managed client)
' and runs the SQL on an SQLite file through Mono.Data.Sqlite; Database.vb turns the T-SQL the
' program sends into SQLite's. Not a server for anything else: no TLS, no checks of the login.
'
' Usage: mono SqlServer.exe <port> <sqlite-file> <schema.sql>
' A new (missing) SQLite file is built from the schema first. Once ready it prints one line,
' "listening on 127.0.0.1:PORT", and serves each connection on a thread of its own.
Option Strict On

Imports System.Collections.Generic
Imports System.IO
Imports System.Net
Imports System.Net.Sockets
Imports System.Text
Imports System.Threading

Module Program
    ' TDS packet types
    Private Const SqlBatch As Byte = &H1
    Private Const Rpc As Byte = &H3
    Private Const Login7 As Byte = &H10
    Private Const Prelogin As Byte = &H12

    Private Db As Database

    Function Main(args As String()) As Integer
        If args.Length <> 3 Then
            Console.Error.WriteLine("usage: mono SqlServer.exe <port> <sqlite-file> <schema.sql>")
            Return 2
        End If
        Db = New Database(args(1), args(2))
        Dim listener As New TcpListener(IPAddress.Loopback, Integer.Parse(args(0)))
        listener.Start()
        Console.WriteLine("listening on 127.0.0.1:" & CType(listener.LocalEndpoint, IPEndPoint).Port)
        Console.Out.Flush()
        Do
            Dim client = listener.AcceptTcpClient()
            Dim worker As New Thread(Sub() Serve(client))
            worker.IsBackground = True
            worker.Start()
        Loop
    End Function

    ' One connection: each request message gets one reply message, until the client goes.
    Private Sub Serve(client As TcpClient)
        Using client
            Dim stream = client.GetStream()
            Try
                Do
                    Dim type As Byte
                    Dim message = ReadMessage(stream, type)
                    If message Is Nothing Then Exit Do
                    Dim reply As New TokenWriter()
                    Try
                        Select Case type
                            Case Prelogin
                                Send(stream, PreloginReply())
                                Continue Do
                            Case Login7
                                reply.LoginAck()
                                reply.CollationChange()
                                reply.Done(0, 0, 0)
                            Case SqlBatch
                                Dim headers = BitConverter.ToInt32(message, 0)
                                Run(reply, Encoding.Unicode.GetString(message, headers, message.Length - headers), Nothing)
                            Case Rpc
                                RunRpc(reply, message)
                            Case Else
                                reply.Done(0, 0, 0)
                        End Select
                    Catch ex As Exception When Not TypeOf ex Is IOException
                        reply = New TokenWriter()
                        reply.SqlError(ex.Message)
                        reply.Done(&H2, 0, 0)
                    End Try
                    Send(stream, reply.ToArray())
                Loop
            Catch ex As IOException
                ' the client went away
            End Try
        End Using
    End Sub

    ' Reads the packets of one message (until the end-of-message status bit); Nothing at end of stream.
    Private Function ReadMessage(stream As Stream, ByRef type As Byte) As Byte()
        Dim body As New MemoryStream()
        Dim header(7) As Byte
        Do
            If Not ReadFully(stream, header, 8) Then Return Nothing
            type = header(0)
            Dim length = CInt(header(2)) * 256 + header(3) - 8
            Dim data(length - 1) As Byte
            If Not ReadFully(stream, data, length) Then Return Nothing
            body.Write(data, 0, length)
        Loop Until (header(1) And &H1) <> 0
        Return body.ToArray()
    End Function

    Private Function ReadFully(stream As Stream, buffer As Byte(), count As Integer) As Boolean
        Dim done = 0
        Do While done < count
            Dim n = stream.Read(buffer, done, count - done)
            If n = 0 Then Return False
            done += n
        Loop
        Return True
    End Function

    ' Sends one reply message as packets of type 4 (tabular result) of at most 4096 bytes.
    Private Sub Send(stream As Stream, data As Byte())
        Dim position = 0
        Dim id = 1
        Do
            Dim n = Math.Min(4096 - 8, data.Length - position)
            Dim packet(n + 7) As Byte
            packet(0) = 4
            packet(1) = CByte(If(position + n >= data.Length, 1, 0))
            packet(2) = CByte((n + 8) >> 8)
            packet(3) = CByte((n + 8) And &HFF)
            packet(5) = 51
            packet(6) = CByte(id And &HFF)
            Array.Copy(data, position, packet, 8, n)
            stream.Write(packet, 0, packet.Length)
            position += n
            id += 1
        Loop While position < data.Length
    End Sub

    ' Options VERSION, ENCRYPTION (2: not supported, so no TLS), INSTOPT, THREADID, MARS (off).
    Private Function PreloginReply() As Byte()
        Return New Byte() {
            0, 0, 26, 0, 6,
            1, 0, 32, 0, 1,
            2, 0, 33, 0, 1,
            3, 0, 34, 0, 4,
            4, 0, 38, 0, 1,
            &HFF,
            15, 0, 7, &HD0, 0, 0,
            2,
            0,
            0, 0, 0, 0,
            0}
    End Function

    ' RPC: only sp_executesql comes, with @stmt, @params and then the values by name.
    Private Sub RunRpc(reply As TokenWriter, message As Byte())
        Dim reader As New BinaryReader(New MemoryStream(message))
        reader.ReadBytes(reader.ReadInt32() - 4)
        Dim nameLength = reader.ReadUInt16()
        Dim procedure = If(nameLength = &HFFFF, reader.ReadUInt16().ToString(),
                           Encoding.Unicode.GetString(reader.ReadBytes(nameLength * 2)))
        If procedure <> "10" AndAlso Not procedure.ToLowerInvariant().EndsWith("sp_executesql") Then
            Throw New NotSupportedException("only sp_executesql is served, not " & procedure)
        End If
        reader.ReadUInt16()
        Dim values As New List(Of Object)
        Dim parameters As New Dictionary(Of String, Object)
        Do While reader.BaseStream.Position < reader.BaseStream.Length
            Dim name = Encoding.Unicode.GetString(reader.ReadBytes(reader.ReadByte() * 2))
            reader.ReadByte()
            Dim value = ReadValue(reader)
            If values.Count >= 2 Then parameters(name) = value
            values.Add(value)
        Loop
        Run(reply, CStr(values(0)), parameters)
    End Sub

    ' One parameter's TYPE_INFO and value, for the types SqlClient sends for this program's values.
    Private Function ReadValue(reader As BinaryReader) As Object
        Dim type = reader.ReadByte()
        Select Case type
            Case &HE7  ' NVARCHAR: max length, collation, then a 2-byte length or PLP chunks
                Dim max = reader.ReadUInt16()
                reader.ReadBytes(5)
                If max = &HFFFF Then Return ReadPlp(reader)
                Dim size = reader.ReadUInt16()
                If size = &HFFFF Then Return DBNull.Value
                Return Encoding.Unicode.GetString(reader.ReadBytes(size))
            Case &H26, &H6D, &H6F  ' INTN, FLTN, DATETIMN
                reader.ReadByte()
            Case Else
                Throw New NotSupportedException("parameter type 0x" & type.ToString("X2") & " is not served")
        End Select
        Dim length = reader.ReadByte()
        If length = 0 Then Return DBNull.Value
        Dim b = reader.ReadBytes(length)
        Select Case type
            Case &H26
                Select Case length
                    Case 1 : Return CLng(b(0))
                    Case 2 : Return CLng(BitConverter.ToInt16(b, 0))
                    Case 4 : Return CLng(BitConverter.ToInt32(b, 0))
                    Case Else : Return BitConverter.ToInt64(b, 0)
                End Select
            Case &H6D
                Return If(length = 4, CDbl(BitConverter.ToSingle(b, 0)), BitConverter.ToDouble(b, 0))
            Case Else  ' DATETIMN: days since 1900-01-01, then 1/300 seconds (or days and minutes in 4 bytes)
                Dim base As New DateTime(1900, 1, 1)
                If length = 4 Then Return base.AddDays(BitConverter.ToUInt16(b, 0)).AddMinutes(BitConverter.ToUInt16(b, 2))
                Return base.AddDays(BitConverter.ToInt32(b, 0)).AddMilliseconds(Math.Round(BitConverter.ToUInt32(b, 4) / 0.3))
        End Select
    End Function

    Private Function ReadPlp(reader As BinaryReader) As Object
        If reader.ReadUInt64() = UInt64.MaxValue Then Return DBNull.Value
        Dim text As New MemoryStream()
        Do
            Dim n = reader.ReadInt32()
            If n = 0 Then Exit Do
            text.Write(reader.ReadBytes(n), 0, n)
        Loop
        Return Encoding.Unicode.GetString(text.ToArray())
    End Function

    ' Runs a batch and writes each statement's result set and DONE; an error ends the batch.
    Private Sub Run(reply As TokenWriter, sql As String, parameters As Dictionary(Of String, Object))
        Dim results As New List(Of Result)
        Dim failure As String = Nothing
        Try
            Db.Execute(sql, parameters, results)
        Catch ex As Exception
            failure = ex.Message.Substring(ex.Message.LastIndexOf(vbLf) + 1)  ' SQLite's own words, after its result code
        End Try
        For i = 0 To results.Count - 1
            Dim r = results(i)
            Dim more = If(i < results.Count - 1 OrElse failure IsNot Nothing, &H1, 0)
            If r.Columns IsNot Nothing Then
                reply.Table(r)
                reply.Done(more Or &H10, &HC1, r.Count)
            ElseIf r.Count >= 0 Then
                reply.Done(more Or &H10, &HC3, r.Count)
            Else
                reply.Done(more, 0, 0)
            End If
        Next
        If failure IsNot Nothing Then
            reply.SqlError(failure)
            reply.Done(&H2, 0, 0)
        ElseIf results.Count = 0 Then
            reply.Done(0, 0, 0)
        End If
    End Sub
End Module

' Builds the token stream of one reply.
Friend Class TokenWriter
    Private ReadOnly Buffer As New MemoryStream()
    Private ReadOnly Out As New BinaryWriter(Buffer)

    ' Chinese_PRC_CI_AS, sent with each NVARCHAR column
    Private Shared ReadOnly Collation As Byte() = {&H4, &H8, &HD0, &H0, &H0}

    Function ToArray() As Byte()
        Out.Flush()
        Return Buffer.ToArray()
    End Function

    Sub LoginAck()
        Dim name = "Microsoft SQL Server"
        Out.Write(CByte(&HAD))
        Out.Write(CUShort(1 + 4 + 1 + name.Length * 2 + 4))
        Out.Write(CByte(1))
        Out.Write(New Byte() {&H74, 0, 0, &H4})
        ShortText(name)
        Out.Write(New Byte() {15, 0, 7, &HD0})
    End Sub

    ' ENVCHANGE 7: the default collation; SqlClient needs it to send NVARCHAR parameters.
    Sub CollationChange()
        Out.Write(CByte(&HE3))
        Out.Write(CUShort(8))
        Out.Write(CByte(7))
        Out.Write(CByte(5))
        Out.Write(Collation)
        Out.Write(CByte(0))
    End Sub

    Sub Done(status As Integer, command As Integer, count As Long)
        Out.Write(CByte(&HFD))
        Out.Write(CUShort(status))
        Out.Write(CUShort(command))
        Out.Write(count)
    End Sub

    Sub SqlError(message As String)
        Dim server = "SqlServer stand-in"
        Out.Write(CByte(&HAA))
        Out.Write(CUShort(4 + 1 + 1 + 2 + message.Length * 2 + 1 + server.Length * 2 + 1 + 4))
        Out.Write(50000)
        Out.Write(CByte(1))
        Out.Write(CByte(16))
        Out.Write(CUShort(message.Length))
        Out.Write(Encoding.Unicode.GetBytes(message))
        ShortText(server)
        ShortText("")
        Out.Write(1)
    End Sub

    ' COLMETADATA, then a ROW per row.
    Sub Table(r As Result)
        Out.Write(CByte(&H81))
        Out.Write(CUShort(r.Columns.Count))
        For Each c In r.Columns
            Out.Write(0)
            Out.Write(CUShort(1))
            Select Case c.Kind
                Case ColumnKind.Int32 : Out.Write(New Byte() {&H26, 4})
                Case ColumnKind.Int64 : Out.Write(New Byte() {&H26, 8})
                Case ColumnKind.Float : Out.Write(New Byte() {&H6D, 8})
                Case ColumnKind.Decimal : Out.Write(New Byte() {&H6A, 17, 38, CByte(c.Scale)})
                Case ColumnKind.DateTime : Out.Write(New Byte() {&H6F, 8})
                Case Else
                    Out.Write(New Byte() {&HE7, &H40, &H1F})
                    Out.Write(Collation)
            End Select
            ShortText(If(c.Name.Length > 128, c.Name.Substring(0, 128), c.Name))
        Next
        For Each row In r.Rows
            Out.Write(CByte(&HD1))
            For i = 0 To row.Length - 1
                Value(r.Columns(i), row(i))
            Next
        Next
    End Sub

    Private Sub Value(c As Column, v As Object)
        If v Is DBNull.Value Then
            If c.Kind = ColumnKind.Text Then Out.Write(UShort.MaxValue) Else Out.Write(CByte(0))
            Return
        End If
        Select Case c.Kind
            Case ColumnKind.Int32
                Out.Write(CByte(4))
                Out.Write(CInt(v))
            Case ColumnKind.Int64
                Out.Write(CByte(8))
                Out.Write(CLng(v))
            Case ColumnKind.Float
                Out.Write(CByte(8))
                Out.Write(CDbl(v))
            Case ColumnKind.Decimal  ' sign, then the value times 10^scale as a 16-byte integer
                Dim d = Math.Round(CDec(v), c.Scale)
                Dim bits = Decimal.GetBits(Decimal.Truncate(Math.Abs(d) * CDec(Math.Pow(10, c.Scale))))
                Out.Write(CByte(17))
                Out.Write(CByte(If(d < 0, 0, 1)))
                Out.Write(bits(0))
                Out.Write(bits(1))
                Out.Write(bits(2))
                Out.Write(0)
            Case ColumnKind.DateTime  ' days since 1900-01-01, then 1/300 seconds since midnight
                Dim d = CDate(v)
                Out.Write(CByte(8))
                Out.Write(CInt((d.Date - New DateTime(1900, 1, 1)).TotalDays))
                Out.Write(CInt(Math.Round(d.TimeOfDay.TotalMilliseconds * 0.3)))
            Case Else
                Dim text = Encoding.Unicode.GetBytes(CStr(v))
                Out.Write(CUShort(text.Length))
                Out.Write(text)
        End Select
    End Sub

    ' B_VARCHAR: a length in characters, then UTF-16LE
    Private Sub ShortText(s As String)
        Out.Write(CByte(s.Length))
        Out.Write(Encoding.Unicode.GetBytes(s))
    End Sub
End Class
