' Stand-in for SQL Server, for 013 MonthCalendarDemo and 018 DataBrowseDemo, which connect to
' data source "." as sa with an empty password. It listens on this machine's loopback, port 1433,
' and speaks as much TDS as Mono's SqlClient uses: PRELOGIN (no encryption), LOGIN7, SQL batches
' and the sp_executesql RPC that carries a parameterised query. It answers SELECTs from the data
' files in its data folder (see Catalog), with SQL Server's error messages for a wrong login, an
' unknown database or table.
Imports System.IO
Imports System.Net
Imports System.Net.Sockets
Imports System.Text

Public Module SqlServer
    ''' <summary>
    ''' The size is fixed: the packet size the client asks for in LOGIN7 is ignored, and 4096 is
    ''' reported back in the packet-size ENVCHANGE after every successful login, whereas SQL Server
    ''' adopts the size the client requests.
    ''' </summary>
    Private Const PacketSize As Integer = 4096
    ' Latin1_General_CI_AS
    Private ReadOnly Collation As Byte() = {&H9, &H4, &HD0, &H0, &H34}

    Sub Main(ByVal args() As String)
        Start(If(args.Length > 0, args(0), Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "data")))
        Console.WriteLine("SQL Server stand-in listening on {0}:1433", IPAddress.Loopback)
        Threading.Thread.Sleep(Threading.Timeout.Infinite)
    End Sub

    ''' <summary>Listens for clients in the background, each served on a thread of its own.</summary>
    Public Function Start(ByVal dataFolder As String) As TcpListener
        Dim catalog As New Catalog(dataFolder)
        Dim listener As New TcpListener(IPAddress.Loopback, 1433)
        listener.Start()
        Dim accepting As New Threading.Thread(
            Sub()
                Try
                    Do
                        Dim client = listener.AcceptTcpClient()
                        Dim session As New Threading.Thread(Sub() Serve(client, catalog)) With {.IsBackground = True}
                        session.Start()
                    Loop
                Catch ex As SocketException
                    ' The listener was stopped.
                End Try
            End Sub) With {.IsBackground = True}
        accepting.Start()
        Return listener
    End Function

    Private Sub Serve(ByVal client As TcpClient, ByVal catalog As Catalog)
        Using client
            Dim stream = client.GetStream()
            Dim database As String = Nothing
            Try
                Do
                    Dim type As Byte
                    Dim message = ReadMessage(stream, type)
                    If message Is Nothing Then Exit Do
                    Dim reply As New Tokens
                    ' Any other message type gets an empty reply, which goes out as a single
                    ' header-only packet, where SQL Server would act on the request, a transaction
                    ' manager request for instance.
                    Select Case type
                        Case &H12 ' PRELOGIN
                            Send(stream, PreLoginReply())
                            Continue Do
                        Case &H10 ' LOGIN7
                            database = Login(message, catalog, reply)
                        Case &H1 ' SQL batch
                            Answer(reply, False, Function() catalog.Query(database, Encoding.Unicode.GetString(message, HeadersLength(message), message.Length - HeadersLength(message)), New Dictionary(Of String, Object)))
                        Case &H3 ' RPC
                            Answer(reply, True,
                                   Function()
                                       Dim sql As String = Nothing
                                       Dim parameters = ReadRpc(message, sql)
                                       Return catalog.Query(database, sql, parameters)
                                   End Function)
                        Case &H6 ' attention
                            reply.Done(&HFD, &H20, 0)
                    End Select
                    Send(stream, reply.ToArray())
                    If database Is Nothing Then Exit Do
                Loop
            Catch ex As IOException
                ' The client went away.
            End Try
        End Using
    End Sub

    ''' <summary>Reads the packets of one message; Nothing at the end of the stream.</summary>
    Private Function ReadMessage(ByVal stream As Stream, ByRef type As Byte) As Byte()
        Dim message As New MemoryStream
        Do
            Dim header = ReadExactly(stream, 8)
            If header Is Nothing Then Return Nothing
            type = header(0)
            Dim length = header(2) * 256 + header(3)
            message.Write(ReadExactly(stream, length - 8), 0, length - 8)
            If (header(1) And 1) = 1 Then Return message.ToArray()
        Loop
    End Function

    Private Function ReadExactly(ByVal stream As Stream, ByVal count As Integer) As Byte()
        Dim buffer(count - 1) As Byte
        Dim done = 0
        While done < count
            Dim read = stream.Read(buffer, done, count - done)
            If read = 0 Then Return Nothing
            done += read
        End While
        Return buffer
    End Function

    ''' <summary>Sends a reply as tabular result packets.</summary>
    Private Sub Send(ByVal stream As Stream, ByVal payload As Byte())
        Dim offset = 0
        Dim packetId As Byte = 1
        Do
            Dim size = Math.Min(PacketSize - 8, payload.Length - offset)
            Dim last = offset + size = payload.Length
            Dim length = size + 8
            ' The SPID bytes of every header are written as 0 and the window byte as 0, whereas
            ' SQL Server puts the session's SPID there.
            stream.Write({&H4, CByte(If(last, 1, 0)), CByte(length >> 8), CByte(length And &HFF), 0, 0, packetId, 0}, 0, 8)
            stream.Write(payload, offset, size)
            offset += size
            packetId = CByte((packetId + 1) And &HFF)
        Loop Until offset = payload.Length
        stream.Flush()
    End Sub

    ''' <summary>Version 15.0.2000, encryption not supported, no instance, no MARS.</summary>
    Private Function PreLoginReply() As Byte()
        Return {0, 0, 26, 0, 6, 1, 0, 32, 0, 1, 2, 0, 33, 0, 1, 3, 0, 34, 0, 0, 4, 0, 34, 0, 1, &HFF,
                15, 0, 7, &HD0, 0, 0, 2, 0, 0}
    End Function

    ''' <summary>Checks the login and its database; gives back the database, or Nothing after an error.</summary>
    Private Function Login(ByVal message As Byte(), ByVal catalog As Catalog, ByVal reply As Tokens) As String
        Dim field = Function(offset As Integer) message.Skip(BitConverter.ToUInt16(message, offset)).Take(2 * BitConverter.ToUInt16(message, offset + 2)).ToArray()
        Dim user = Encoding.Unicode.GetString(field(40))
        ' The password is sent with each byte xor'ed with A5 and its halves swapped.
        Dim password = Encoding.Unicode.GetString(field(44).Select(Function(b) CByte((((b Xor &HA5) And &HF) << 4) Or ((b Xor &HA5) >> 4))).ToArray())
        Dim database = Encoding.Unicode.GetString(field(68))
        If database = "" Then database = "master"
        If user <> "sa" OrElse password <> "" Then
            reply.Error(18456, 14, "Login failed for user '" & user & "'.")
        ElseIf Not catalog.Exists(database) Then
            reply.Error(4060, 11, "Cannot open database """ & database & """ requested by the login. The login failed.")
        Else
            reply.EnvChange(1, database, "master")
            reply.EnvChangeCollation(Collation)
            ' Any TDS version the client offers is accepted and echoed back with its bytes
            ' reversed, because LOGIN7 carries it little-endian and LOGINACK big-endian; SQL
            ' Server answers with the version it negotiates.
            reply.LoginAck({message(7), message(6), message(5), message(4)})
            reply.EnvChange(4, CStr(PacketSize), CStr(PacketSize))
            reply.Done(&HFD, 0, 0)
            Return database
        End If
        reply.Done(&HFD, 2, 0)
        Return Nothing
    End Function

    ''' <summary>Where the statement starts after the ALL_HEADERS block.</summary>
    Private Function HeadersLength(ByVal message As Byte()) As Integer
        Return BitConverter.ToInt32(message, 0)
    End Function

    ''' <summary>Reads an sp_executesql call: its statement and its parameters by name.</summary>
    Private Function ReadRpc(ByVal message As Byte(), ByRef sql As String) As Dictionary(Of String, Object)
        Dim reader As New BinaryReader(New MemoryStream(message))
        reader.ReadBytes(HeadersLength(message))
        Dim nameLength = reader.ReadUInt16()
        If nameLength = &HFFFF Then
            If reader.ReadUInt16() <> 10 Then Throw New SqlError(2812, "Only sp_executesql is answered here.")
        ElseIf Not String.Equals(Encoding.Unicode.GetString(reader.ReadBytes(nameLength * 2)), "sp_executesql", StringComparison.OrdinalIgnoreCase) Then
            Throw New SqlError(2812, "Only sp_executesql is answered here.")
        End If
        reader.ReadUInt16()
        Dim values As New List(Of KeyValuePair(Of String, Object))
        While reader.BaseStream.Position < reader.BaseStream.Length
            Dim name = Encoding.Unicode.GetString(reader.ReadBytes(reader.ReadByte() * 2))
            reader.ReadByte()
            values.Add(New KeyValuePair(Of String, Object)(name, ReadValue(reader)))
        End While
        sql = CStr(values(0).Value)
        Return values.Skip(2).ToDictionary(Function(v) v.Key, Function(v) v.Value)
    End Function

    ''' <summary>Reads a parameter's type and value, for the types SqlClient sends here.</summary>
    Private Function ReadValue(ByVal reader As BinaryReader) As Object
        Dim type = reader.ReadByte()
        Select Case type
            Case &H26, &H68, &H6D, &H6F ' INTN, BITN, FLTN, DATETIMN
                reader.ReadByte()
                Dim data = reader.ReadBytes(reader.ReadByte())
                If data.Length = 0 Then Return DBNull.Value
                Select Case type
                    Case &H68 : Return data(0) <> 0
                    Case &H6D : Return If(data.Length = 8, BitConverter.ToDouble(data, 0), CDbl(BitConverter.ToSingle(data, 0)))
                    Case &H6F : Return New Date(1900, 1, 1).AddDays(BitConverter.ToInt32(data, 0)).AddMilliseconds(Math.Round(BitConverter.ToUInt32(data, 4) * 10 / 3.0))
                    Case Else : Return If(data.Length = 8, BitConverter.ToInt64(data, 0), CLng(If(data.Length = 4, BitConverter.ToInt32(data, 0), If(data.Length = 2, BitConverter.ToInt16(data, 0), data(0)))))
                End Select
            Case &H6A, &H6C ' DECIMALN, NUMERICN
                reader.ReadByte()
                reader.ReadByte()
                Dim scale = reader.ReadByte()
                Dim data = reader.ReadBytes(reader.ReadByte())
                If data.Length = 0 Then Return DBNull.Value
                Dim magnitude As New Decimal(BitConverter.ToInt32(data, 1), BitConverter.ToInt32(data, 5), BitConverter.ToInt32(data, 9), data(0) = 0, scale)
                Return magnitude
            Case &HE7, &HEF, &HA7, &HAF ' NVARCHAR, NCHAR, VARCHAR, CHAR
                Dim maxLength = reader.ReadUInt16()
                reader.ReadBytes(5)
                Dim data As Byte()
                If maxLength = &HFFFF Then
                    If reader.ReadUInt64() = UInt64.MaxValue Then Return DBNull.Value
                    Dim chunks As New MemoryStream
                    Do
                        Dim chunk = reader.ReadInt32()
                        If chunk = 0 Then Exit Do
                        chunks.Write(reader.ReadBytes(chunk), 0, chunk)
                    Loop
                    data = chunks.ToArray()
                Else
                    Dim length = reader.ReadUInt16()
                    If length = &HFFFF Then Return DBNull.Value
                    data = reader.ReadBytes(length)
                End If
                Return If(type = &HE7 OrElse type = &HEF, Encoding.Unicode.GetString(data), Encoding.GetEncoding(1252).GetString(data))
        End Select
        Throw New SqlError(8016, "The stand-in takes no parameter of TDS type 0x" & type.ToString("X2") & ".")
    End Function

    ''' <summary>Runs the query and writes its rows, or the error it raised.</summary>
    Private Sub Answer(ByVal reply As Tokens, ByVal rpc As Boolean, ByVal query As Func(Of DataTable))
        Dim table As DataTable
        Try
            table = query()
        Catch ex As SqlError
            reply.Error(ex.Number, 16, ex.Message)
            reply.Done(If(rpc, &HFE, &HFD), 2, 0)
            Return
        End Try
        reply.Rows(table, Collation)
        If rpc Then
            reply.Done(&HFF, &H10, table.Rows.Count)
            reply.ReturnStatus(0)
            reply.Done(&HFE, 0, 0)
        Else
            reply.Done(&HFD, &H10, table.Rows.Count)
        End If
    End Sub
End Module
