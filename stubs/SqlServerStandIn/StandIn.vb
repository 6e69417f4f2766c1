' Stand-in for SQL Server, used where none can be had. It listens on 127.0.0.1, speaks the part
' of TDS that the program's SqlClient sends (prelogin without encryption, any login, SQL batches,
' sp_executesql with string parameters, begin / commit / rollback) and hands every statement on,
' unchanged but for LEN, to SQLite (Mono.Data.Sqlite), with the data file attached as the schema
' dbo.
' Usage: mono SqlServerStandIn.exe PORT DATAFILE SCHEMAFILE (the schema runs on a new data file).
Imports System.Data.Common
Imports System.IO
Imports System.Net
Imports System.Net.Sockets
Imports System.Text

''' <summary>
''' Serves a TDS client from SQLite. Start creates the data file if it is missing and accepts
''' connections. Serve reads each message, builds the whole reply in memory and then sends it. Each
''' connection keeps its own SQLite connection and its own transaction state.
''' </summary>
Public Module StandIn
    Private ReadOnly Collation As Byte() = {&H9, &H4, &HD0, &H0, &H34}
    Private Const DONE_MORE As UShort = &H1, DONE_ERROR As UShort = &H2, DONE_COUNT As UShort = &H10

    Public Sub Main(args As String())
        Start(CInt(args(0)), args(1), args(2)).Join()
    End Sub

    ''' <summary>Creates the data file from the schema when it is missing, then serves each
    ''' connection on a thread of its own.</summary>
    Public Function Start(port As Integer, dataFile As String, schemaFile As String) As Threading.Thread
        If Not File.Exists(dataFile) Then
            Using db = OpenDatabase(dataFile), command = db.CreateCommand()
                command.CommandText = File.ReadAllText(schemaFile)
                command.ExecuteNonQuery()
            End Using
        End If
        Dim listener As New TcpListener(IPAddress.Loopback, port)
        listener.Start()
        Dim accepting As New Threading.Thread(
            Sub()
                Do
                    Dim client = listener.AcceptTcpClient()
                    Dim session As New Threading.Thread(Sub() Serve(client, dataFile))
                    session.IsBackground = True
                    session.Start()
                Loop
            End Sub)
        accepting.IsBackground = True
        accepting.Start()
        Return accepting
    End Function

    Private Function OpenDatabase(dataFile As String) As DbConnection
        Dim db = DbProviderFactories.GetFactory("Mono.Data.Sqlite").CreateConnection()
        db.ConnectionString = "Data Source=:memory:"
        db.Open()
        Using command = db.CreateCommand()
            command.CommandText = "ATTACH DATABASE @file AS dbo"
            Dim file = command.CreateParameter()
            file.ParameterName = "@file"
            file.Value = dataFile
            command.Parameters.Add(file)
            command.ExecuteNonQuery()
        End Using
        Return db
    End Function

    Private Sub Serve(client As TcpClient, dataFile As String)
        Dim transaction As Long = 0
        Using connection = client, db = OpenDatabase(dataFile)
            Dim stream = connection.GetStream()
            Do
                Dim type, status As Byte
                Dim request = ReadMessage(stream, type, status)
                If request Is Nothing Then Exit Do
                Dim reply As New BinaryWriter(New MemoryStream, Encoding.Unicode)
                ' The client resets a connection that comes back from its pool: whatever it left
                ' open is rolled back.
                If (status And &H8) <> 0 AndAlso transaction <> 0 Then
                    Run(db, "ROLLBACK")
                    transaction = 0
                End If
                Select Case type
                    Case &H12
                        ' Prelogin: version 11.0, encryption not supported, no instance, no MARS.
                        reply.Write(New Byte() {0, 0, 21, 0, 6, 1, 0, 27, 0, 1, 2, 0, 28, 0, 1, 4, 0, 29, 0, 1, &HFF,
                                                11, 0, 0, 0, 0, 0, 2, 0, 0})
                    Case &H10
                        reply.Write(CByte(&HE3))
                        reply.Write(CUShort(8))
                        reply.Write(New Byte() {7, 5})
                        reply.Write(Collation)
                        reply.Write(CByte(0))
                        Dim name = "SQL Server stand-in"
                        reply.Write(CByte(&HAD))
                        reply.Write(CUShort(1 + 4 + 1 + 2 * name.Length + 4))
                        reply.Write(New Byte() {1, &H74, 0, 0, 4})
                        WriteBVarchar(reply, name)
                        reply.Write(New Byte() {11, 0, 0, 0})
                        WriteDone(reply, 0, 0, 0)
                    Case 1
                        Dim headers = BitConverter.ToInt32(request, 0)
                        Execute(db, Encoding.Unicode.GetString(request, headers, request.Length - headers),
                                New Dictionary(Of String, String), reply)
                    Case 3
                        Dim values As New Dictionary(Of String, String)
                        Dim statement = ReadRpc(request, values)
                        Execute(db, statement, values, reply)
                    Case 14
                        Dim headers = BitConverter.ToInt32(request, 0)
                        Dim operation = BitConverter.ToUInt16(request, headers)
                        Dim descriptor = BitConverter.GetBytes(If(transaction = 0, Date.Now.Ticks, transaction))
                        reply.Write(CByte(&HE3))
                        reply.Write(CUShort(11))
                        If operation = 5 Then
                            Run(db, "BEGIN")
                            transaction = BitConverter.ToInt64(descriptor, 0)
                            reply.Write(New Byte() {8, 8})
                            reply.Write(descriptor)
                            reply.Write(CByte(0))
                        Else
                            ' Any request other than begin or commit, including a savepoint
                            ' request, rolls back the whole transaction here, where SQL Server
                            ' would carry out what was asked.
                            Run(db, If(operation = 7, "COMMIT", "ROLLBACK"))
                            transaction = 0
                            reply.Write(New Byte() {If(operation = 7, CByte(9), CByte(10)), 0, 8})
                            reply.Write(descriptor)
                        End If
                        WriteDone(reply, 0, 0, 0)
                    Case 6
                        ' Attention: the request it cancels has already been answered in full.
                        WriteDone(reply, &H20, 0, 0)
                End Select
                WriteMessage(stream, CType(reply.BaseStream, MemoryStream).ToArray())
            Loop
        End Using
    End Sub

    ''' <summary>Gathers the packets of one message; Nothing once the client has gone.</summary>
    Private Function ReadMessage(stream As Stream, ByRef type As Byte, ByRef status As Byte) As Byte()
        Dim message As New MemoryStream
        Dim header(7) As Byte
        status = 0
        Do
            If Not ReadFully(stream, header) Then Return Nothing
            type = header(0)
            status = status Or header(1)
            Dim body((header(2) * 256 + header(3)) - 9) As Byte
            If Not ReadFully(stream, body) Then Return Nothing
            message.Write(body, 0, body.Length)
        Loop Until (header(1) And &H1) <> 0
        Return message.ToArray()
    End Function

    Private Function ReadFully(stream As Stream, buffer As Byte()) As Boolean
        Dim count = 0
        While count < buffer.Length
            Dim read = stream.Read(buffer, count, buffer.Length - count)
            If read = 0 Then Return False
            count += read
        End While
        Return True
    End Function

    ''' <summary>Sends a reply as tabular-result packets of at most 4096 bytes.</summary>
    Private Sub WriteMessage(stream As Stream, reply As Byte())
        Dim offset = 0
        Do
            Dim size = Math.Min(4088, reply.Length - offset)
            Dim last = offset + size = reply.Length
            Dim length = size + 8
            stream.Write(New Byte() {4, If(last, CByte(1), CByte(0)), CByte(length \ 256), CByte(length Mod 256), 0, 0, 1, 0}, 0, 8)
            stream.Write(reply, offset, size)
            offset += size
        Loop Until offset = reply.Length
    End Sub

    ''' <summary>Reads an sp_executesql call: its statement, and the values of @p0 and the
    ''' others by name. Only NVARCHAR and NCHAR parameters are understood.</summary>
    Private Function ReadRpc(request As Byte(), values As Dictionary(Of String, String)) As String
        Dim position = BitConverter.ToInt32(request, 0)
        ' ProcID form (0xFFFF, then the procedure's number), then the option flags.
        position += If(BitConverter.ToUInt16(request, position) = &HFFFF, 4, 2 + 2 * BitConverter.ToUInt16(request, position)) + 2
        Dim statement As String = Nothing
        Dim index = 0
        While position < request.Length
            Dim name = Encoding.Unicode.GetString(request, position + 1, 2 * request(position))
            position += 1 + 2 * request(position) + 1
            Dim type = request(position)
            If type <> &HE7 AndAlso type <> &HEF Then Throw New NotSupportedException("parameter type " & type)
            position += 1 + 2 + 5
            Dim length = BitConverter.ToUInt16(request, position)
            position += 2
            Dim value As String = Nothing
            If length <> &HFFFF Then
                value = Encoding.Unicode.GetString(request, position, length)
                position += length
            End If
            If index = 0 Then statement = value
            ' The sp_executesql declaration string, which is the second value, is skipped, so its
            ' types and lengths never apply: every value reaches SQLite as text or null, where SQL
            ' Server would convert it to the declared type.
            If index > 1 Then values(name) = value
            index += 1
        End While
        Return statement
    End Function

    ''' <summary>Runs a statement of the stand-in's own, whose result the client is not sent.</summary>
    Private Sub Run(db As DbConnection, statement As String)
        Execute(db, statement, New Dictionary(Of String, String), New BinaryWriter(New MemoryStream))
    End Sub

    ''' <summary>Runs one request on SQLite and writes its result sets, its row count, or the
    ''' error with SQL Server's number for it.</summary>
    Private Sub Execute(db As DbConnection, statement As String, values As Dictionary(Of String, String), reply As BinaryWriter)
        Dim start = reply.BaseStream.Position
        Try
            Using command = db.CreateCommand()
                ' SQL Server's LEN is SQLite's LENGTH.
                command.CommandText = statement.Replace("LEN(", "LENGTH(")
                For Each value In values
                    Dim parameter = command.CreateParameter()
                    parameter.ParameterName = value.Key
                    parameter.Value = If(value.Value, CObj(DBNull.Value))
                    command.Parameters.Add(parameter)
                Next
                Using reader = command.ExecuteReader()
                    Do
                        If reader.FieldCount > 0 Then
                            reply.Write(CByte(&H81))
                            reply.Write(CUShort(reader.FieldCount))
                            ' Every column is described as NVARCHAR of 8000 bytes and every value
                            ' is sent as its invariant-culture text, whatever its SQLite type; SQL
                            ' Server describes each column by its own type, so numbers and dates
                            ' reach the client as strings here.
                            For column = 0 To reader.FieldCount - 1
                                reply.Write(0)
                                reply.Write(CUShort(1))
                                reply.Write(CByte(&HE7))
                                reply.Write(CUShort(8000))
                                reply.Write(Collation)
                                WriteBVarchar(reply, reader.GetName(column))
                            Next
                            Dim rows = 0
                            While reader.Read()
                                reply.Write(CByte(&HD1))
                                For column = 0 To reader.FieldCount - 1
                                    If reader.IsDBNull(column) Then
                                        reply.Write(CUShort(&HFFFF))
                                    Else
                                        Dim text = Convert.ToString(reader.GetValue(column), Globalization.CultureInfo.InvariantCulture)
                                        reply.Write(CUShort(2 * text.Length))
                                        reply.Write(text.ToCharArray())
                                    End If
                                Next
                                rows += 1
                            End While
                            WriteDone(reply, DONE_MORE Or DONE_COUNT, &HC1, rows)
                        End If
                    Loop While reader.NextResult()
                    WriteDone(reply, If(reader.RecordsAffected >= 0, DONE_COUNT, 0US), 0, Math.Max(0, reader.RecordsAffected))
                End Using
            End Using
        Catch ex As DbException
            reply.BaseStream.SetLength(start)
            ' Only messages naming NOT NULL or UNIQUE get the numbers SQL Server gives those
            ' violations; every other SQLite error comes back as 50000 with severity 16, where SQL
            ' Server has its own number and severity for each.
            Dim number = If(ex.Message.Contains("NOT NULL"), 515, If(ex.Message.Contains("UNIQUE"), 2627, 50000))
            Dim server = "stand-in"
            reply.Write(CByte(&HAA))
            reply.Write(CUShort(4 + 1 + 1 + 2 + 2 * ex.Message.Length + 1 + 2 * server.Length + 1 + 4))
            reply.Write(number)
            reply.Write(New Byte() {1, 16})
            reply.Write(CUShort(ex.Message.Length))
            reply.Write(ex.Message.ToCharArray())
            WriteBVarchar(reply, server)
            reply.Write(CByte(0))
            reply.Write(0)
            WriteDone(reply, DONE_ERROR, 0, 0)
        End Try
    End Sub

    Private Sub WriteBVarchar(reply As BinaryWriter, text As String)
        reply.Write(CByte(text.Length))
        reply.Write(text.ToCharArray())
    End Sub

    Private Sub WriteDone(reply As BinaryWriter, status As UShort, command As UShort, count As Long)
        reply.Write(CByte(&HFD))
        reply.Write(status)
        reply.Write(command)
        reply.Write(count)
    End Sub
End Module
