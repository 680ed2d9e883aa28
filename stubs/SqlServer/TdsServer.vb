' A stand-in for SQL Server, not SQL Server itself. It listens on localhost (IPv4 and IPv6 loopback),
' speaks just the part of the TDS protocol that System.Data.SqlClient sends for the attendance system's
' table adapter (prelogin without encryption, login, SQL batch, RPC sp_executesql), and hands every
' statement to SQLite (Microsoft.Data.Sqlite), with the database file attached as "dbo".

'''<summary>
'''Serves a SQLite database file to SqlClient over TDS on the loopback addresses.
'''</summary>
Public Class TdsServer
    
    Private Const DoneMore As UShort = &H1
    
    Private Const DoneError As UShort = &H2
    
    Private Const DoneCount As UShort = &H10
    
    ' SQL_Latin1_General_CP1_CI_AS: LCID 0x0409 with its flags, sort id 52 (code page 1252).
    Private Shared ReadOnly Collation() As Byte = {&H9, &H4, &HD0, &H0, &H34}
    
    Private ReadOnly databaseFile As String
    
    Private ReadOnly listeners As New List(Of TcpListener)
    
    Private ReadOnly clients As New List(Of TcpClient)
    
    Shared Sub New()
        Encoding.RegisterProvider(CodePagesEncodingProvider.Instance)
    End Sub
    
    '''<summary>Creates the database from the schema file where the database file is new.</summary>
    Public Sub New(ByVal port As Integer, ByVal databaseFile As String, ByVal schemaFile As String)
        Me.databaseFile = Path.GetFullPath(databaseFile)
        If Not File.Exists(Me.databaseFile) Then
            Dim schema As String = File.ReadAllText(schemaFile)
            Using connection As SqliteConnection = Me.OpenDatabase()
                For Each statement As String In SplitStatements(schema)
                    Using command As New SqliteCommand(statement, connection)
                        command.ExecuteNonQuery()
                    End Using
                Next
            End Using
        End If
        Me.listeners.Add(New TcpListener(IPAddress.Loopback, port))
        Me.listeners.Add(New TcpListener(IPAddress.IPv6Loopback, port))
    End Sub
    
    Public Sub Start()
        For Each listener As TcpListener In Me.listeners
            listener.Start()
            Me.AcceptClients(listener)
        Next
    End Sub
    
    Public Sub [Stop]()
        For Each listener As TcpListener In Me.listeners
            listener.Stop()
        Next
        SyncLock Me.clients
            For Each client As TcpClient In Me.clients
                client.Close()
            Next
        End SyncLock
    End Sub
    
    Private Async Sub AcceptClients(ByVal listener As TcpListener)
        Do
            Dim client As TcpClient
            Try
                client = Await listener.AcceptTcpClientAsync()
            Catch e As Exception When TypeOf e Is SocketException OrElse TypeOf e Is ObjectDisposedException
                Return
            End Try
            SyncLock Me.clients
                Me.clients.Add(client)
            End SyncLock
            Dim session As New Threading.Thread(Sub() Me.Serve(client))
            session.IsBackground = True
            session.Start()
        Loop
    End Sub
    
    Private Function OpenDatabase() As SqliteConnection
        Dim connection As New SqliteConnection("Data Source=:memory:")
        connection.Open()
        Using command As New SqliteCommand("ATTACH DATABASE @file AS dbo", connection)
            command.Parameters.AddWithValue("@file", Me.databaseFile)
            command.ExecuteNonQuery()
        End Using
        Return connection
    End Function
    
    ' One client connection: a request message in, a reply message out, until the client leaves.
    Private Sub Serve(ByVal client As TcpClient)
        Dim packetSize As Integer = 4096
        Try
            Using stream As NetworkStream = client.GetStream(), database As SqliteConnection = Me.OpenDatabase()
                Do
                    Dim type As Byte
                    Dim message() As Byte = ReadMessage(stream, type)
                    If message Is Nothing Then
                        Exit Do
                    End If
                    Dim reply As New TokenWriter()
                    Select Case type
                        Case 18
                            WritePrelogin(reply)
                        Case 16
                            packetSize = BitConverter.ToInt32(message, 8)
                            WriteLogin(reply, message, packetSize)
                        Case 1
                            Dim headers As Integer = BitConverter.ToInt32(message, 0)
                            Dim sql As String = Encoding.Unicode.GetString(message, headers, message.Length - headers)
                            Execute(database, reply, sql, New Dictionary(Of String, Object)(), False)
                        Case 3
                            ExecuteRpc(database, reply, message)
                        Case Else
                            Exit Do
                    End Select
                    WriteMessage(stream, reply.ToArray(), packetSize)
                Loop
            End Using
        Catch e As IOException
        Catch e As ObjectDisposedException
        Catch e As NotSupportedException
            Console.Error.WriteLine(e.Message)
        Finally
            client.Close()
            SyncLock Me.clients
                Me.clients.Remove(client)
            End SyncLock
        End Try
    End Sub
    
    Private Shared Function ReadMessage(ByVal stream As Stream, ByRef type As Byte) As Byte()
        Dim message As New MemoryStream()
        Dim header(7) As Byte
        Do
            If Not ReadFully(stream, header) Then
                Return Nothing
            End If
            type = header(0)
            Dim data((header(2) * 256 + header(3)) - 9) As Byte
            If Not ReadFully(stream, data) Then
                Return Nothing
            End If
            message.Write(data, 0, data.Length)
        Loop Until (header(1) And 1) = 1
        Return message.ToArray()
    End Function
    
    Private Shared Function ReadFully(ByVal stream As Stream, ByVal buffer() As Byte) As Boolean
        Dim offset As Integer = 0
        Do While offset < buffer.Length
            Dim count As Integer = stream.Read(buffer, offset, buffer.Length - offset)
            If count = 0 Then
                Return False
            End If
            offset += count
        Loop
        Return True
    End Function
    
    ' A reply goes out as tabular result packets (type 4), the last one marked end of message.
    Private Shared Sub WriteMessage(ByVal stream As Stream, ByVal payload() As Byte, ByVal packetSize As Integer)
        Dim offset As Integer = 0
        Dim packetId As Integer = 1
        Do
            Dim count As Integer = Math.Min(packetSize - 8, payload.Length - offset)
            Dim last As Boolean = (offset + count = payload.Length)
            Dim packet(count + 7) As Byte
            packet(0) = 4
            packet(1) = CByte(If(last, 1, 0))
            packet(2) = CByte((count + 8) >> 8)
            packet(3) = CByte((count + 8) And &HFF)
            packet(6) = CByte(packetId And &HFF)
            Array.Copy(payload, offset, packet, 8, count)
            stream.Write(packet, 0, packet.Length)
            offset += count
            packetId += 1
            If last Then
                Exit Do
            End If
        Loop
    End Sub
    
    ' PRELOGIN: version, encryption not supported, no instance, no MARS.
    Private Shared Sub WritePrelogin(ByVal reply As TokenWriter)
        Dim options()() As Byte = {New Byte() {16, 0, 0, 0, 0, 0}, New Byte() {2}, New Byte() {0}, New Byte() {0}}
        Dim tokens() As Byte = {0, 1, 2, 4}
        Dim offset As Integer = options.Length * 5 + 1
        For i As Integer = 0 To options.Length - 1
            reply.Write(tokens(i))
            reply.WriteBigEndian(CUShort(offset))
            reply.WriteBigEndian(CUShort(options(i).Length))
            offset += options(i).Length
        Next
        reply.Write(CByte(&HFF))
        For Each value() As Byte In options
            reply.Write(value)
        Next
    End Sub
    
    ' LOGIN7: any login is accepted; the reply names the database, the collation and the packet size.
    Private Shared Sub WriteLogin(ByVal reply As TokenWriter, ByVal login() As Byte, ByVal packetSize As Integer)
        ' Any database name the client sends is echoed back as the current database without a
        ' check, and every statement still runs against the one attached file, whereas SQL Server
        ' refuses a login to a database it does not have.
        Dim database As String = Encoding.Unicode.GetString(login, BitConverter.ToUInt16(login, 68), BitConverter.ToUInt16(login, 70) * 2)
        Dim envChange As New TokenWriter()
        envChange.Write(CByte(1))
        envChange.WriteBVarChar(database)
        envChange.WriteBVarChar("master")
        reply.WriteToken(&HE3, envChange)
        envChange = New TokenWriter()
        envChange.Write(CByte(7))
        envChange.Write(CByte(Collation.Length))
        envChange.Write(Collation)
        envChange.Write(CByte(0))
        reply.WriteToken(&HE3, envChange)
        Dim loginAck As New TokenWriter()
        loginAck.Write(New Byte() {1, &H74, 0, 0, 4})
        loginAck.WriteBVarChar("SQL Server stand-in")
        loginAck.Write(New Byte() {16, 0, 0, 0})
        reply.WriteToken(&HAD, loginAck)
        envChange = New TokenWriter()
        envChange.Write(CByte(4))
        envChange.WriteBVarChar(packetSize.ToString())
        envChange.WriteBVarChar("4096")
        reply.WriteToken(&HE3, envChange)
        reply.WriteDone(&HFD, 0, 0, 0)
    End Sub
    
    ' RPC: sp_executesql with the statement, the parameter declarations, then the named parameters.
    Private Shared Sub ExecuteRpc(ByVal database As SqliteConnection, ByVal reply As TokenWriter, ByVal message() As Byte)
        Dim reader As New TokenReader(message, BitConverter.ToInt32(message, 0))
        Dim nameLength As UShort = reader.ReadUInt16()
        Dim procedure As String = If(nameLength = &HFFFF, reader.ReadUInt16().ToString(), reader.ReadUnicode(nameLength * 2))
        reader.ReadUInt16()
        Dim values As New List(Of Object)
        Dim parameters As New Dictionary(Of String, Object)
        Do While reader.HasMore
            Dim name As String = reader.ReadUnicode(reader.ReadByte() * 2)
            reader.ReadByte()
            Dim value As Object = reader.ReadValue()
            values.Add(value)
            If values.Count > 2 Then
                parameters(name) = value
            End If
        Loop
        ' Procedure id 10 is how SqlClient names sp_executesql in an RPC request; no other
        ' procedure exists here, so any other name gets error 2812, where SQL Server would run its
        ' system and user procedures.
        If (procedure <> "10" AndAlso procedure <> "sp_executesql") OrElse values.Count = 0 Then
            WriteError(reply, 2812, "Could not find stored procedure '" & procedure & "'.")
            reply.WriteDone(&HFE, DoneError, 0, 0)
            Return
        End If
        If Execute(database, reply, CStr(values(0)), parameters, True) Then
            reply.Write(CByte(&H79))
            reply.Write(0)
            reply.WriteDone(&HFE, 0, 0, 0)
        End If
    End Sub
    
    ' Runs the statements one by one: a result set, or a row count, for each; an error ends the request.
    Private Shared Function Execute(ByVal database As SqliteConnection, ByVal reply As TokenWriter, ByVal sql As String, ByVal parameters As Dictionary(Of String, Object), ByVal inProcedure As Boolean) As Boolean
        Dim doneToken As Byte = CByte(If(inProcedure, &HFF, &HFD))
        Dim statements As List(Of String) = SplitStatements(sql)
        For i As Integer = 0 To statements.Count - 1
            Dim more As UShort = CUShort(If(inProcedure OrElse i < statements.Count - 1, DoneMore, 0))
            Dim command As UShort = CurrentCommand(statements(i))
            Try
                Using sqlite As New SqliteCommand(statements(i), database)
                    For Each parameter As KeyValuePair(Of String, Object) In parameters
                        sqlite.Parameters.AddWithValue(parameter.Key, parameter.Value)
                    Next
                    Using reader As SqliteDataReader = sqlite.ExecuteReader()
                        If reader.FieldCount > 0 Then
                            reply.WriteDone(doneToken, more Or DoneCount, command, WriteResult(reply, reader))
                        ElseIf reader.RecordsAffected >= 0 Then
                            reply.WriteDone(doneToken, more Or DoneCount, command, reader.RecordsAffected)
                        Else
                            reply.WriteDone(doneToken, more, command, 0)
                        End If
                    End Using
                End Using
            Catch e As SqliteException
                ' The SQLite error code goes out as the error number, so SqlException.Number holds
                ' SQLite codes, not the numbers SQL Server would send for the same failure.
                WriteError(reply, e.SqliteErrorCode, e.Message)
                reply.WriteDone(CByte(If(inProcedure, &HFE, &HFD)), DoneError, command, 0)
                Return False
            End Try
        Next
        Return True
    End Function
    
    ' COLMETADATA and ROW tokens: integer columns as int, all others as nvarchar(max); returns the row count.
    Private Shared Function WriteResult(ByVal reply As TokenWriter, ByVal reader As SqliteDataReader) As Long
        Dim isInteger(reader.FieldCount - 1) As Boolean
        reply.Write(CByte(&H81))
        reply.Write(CUShort(reader.FieldCount))
        For i As Integer = 0 To reader.FieldCount - 1
            ' A column is sent as int only when SQLite's type name for it contains INT, as INTEGER
            ' does; REAL, BLOB and untyped columns all reach SqlClient as text, unlike SQL Server,
            ' which describes each column by its own SQL type.
            isInteger(i) = reader.GetDataTypeName(i).ToUpperInvariant().Contains("INT")
            reply.Write(0)
            reply.Write(CUShort(1))
            If isInteger(i) Then
                reply.Write(New Byte() {&H26, 4})
            Else
                reply.Write(New Byte() {&HE7, &HFF, &HFF})
                reply.Write(Collation)
            End If
            reply.WriteBVarChar(reader.GetName(i))
        Next
        Dim rows As Long = 0
        Do While reader.Read()
            reply.Write(CByte(&HD1))
            For i As Integer = 0 To reader.FieldCount - 1
                If isInteger(i) Then
                    If reader.IsDBNull(i) Then
                        reply.Write(CByte(0))
                    Else
                        reply.Write(CByte(4))
                        reply.Write(Convert.ToInt32(reader.GetValue(i)))
                    End If
                ElseIf reader.IsDBNull(i) Then
                    reply.Write(ULong.MaxValue)
                Else
                    Dim data() As Byte = Encoding.Unicode.GetBytes(Convert.ToString(reader.GetValue(i)))
                    reply.Write(CULng(data.Length))
                    If data.Length > 0 Then
                        reply.Write(data.Length)
                        reply.Write(data)
                    End If
                    reply.Write(0)
                End If
            Next
            rows += 1
        Loop
        Return rows
    End Function
    
    Private Shared Sub WriteError(ByVal reply As TokenWriter, ByVal number As Integer, ByVal text As String)
        Dim errorToken As New TokenWriter()
        errorToken.Write(number)
        errorToken.Write(New Byte() {1, 16})
        errorToken.Write(CUShort(text.Length))
        errorToken.Write(Encoding.Unicode.GetBytes(text))
        errorToken.WriteBVarChar("localhost")
        errorToken.WriteBVarChar("")
        errorToken.Write(1)
        reply.WriteToken(&HAA, errorToken)
    End Sub
    
    ' The statement kind that a DONE token names; SqlClient counts the rows of all but SELECT.
    Private Shared Function CurrentCommand(ByVal statement As String) As UShort
        Select Case statement.TrimStart().Split(" "c, ControlChars.Tab, ControlChars.Cr, ControlChars.Lf, "("c)(0).ToUpperInvariant()
            Case "SELECT"
                Return &HC1
            Case "INSERT"
                Return &HC3
            Case "DELETE"
                Return &HC4
            Case "UPDATE"
                Return &HC5
            Case Else
                Return 0
        End Select
    End Function
    
    ' Splits SQL text at the semicolons that stand outside quotes and brackets.
    Private Shared Function SplitStatements(ByVal sql As String) As List(Of String)
        Dim statements As New List(Of String)
        Dim start As Integer = 0
        Dim closing As Char = Nothing
        For i As Integer = 0 To sql.Length
            If i = sql.Length OrElse (closing = Nothing AndAlso sql(i) = ";"c) Then
                If sql.Substring(start, i - start).Trim().Length > 0 Then
                    statements.Add(sql.Substring(start, i - start))
                End If
                start = i + 1
            ElseIf closing <> Nothing Then
                If sql(i) = closing Then
                    closing = Nothing
                End If
            ElseIf sql(i) = "'"c OrElse sql(i) = """"c Then
                closing = sql(i)
            ElseIf sql(i) = "["c Then
                closing = "]"c
            End If
        Next
        Return statements
    End Function
End Class
