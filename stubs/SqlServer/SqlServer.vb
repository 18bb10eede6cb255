' Stand-in for SQL Server Express, which can't be had here. It listens on 127.0.0.1, speaks the
' part of TDS 7.4 that Mono's SqlClient uses (PRELOGIN without encryption, LOGIN7, SQL batches and
' sp_executesql calls) and hands each statement to SQLite, rewriting only what SQLite reads
' otherwise: the dbo. schema, SCOPE_IDENTITY() and the schema's IDENTITY / (MAX) column types.
'
' Usage: SqlServer.exe PORT DATABASE-FILE SCHEMA-FILE
' A database file that does not exist yet is made from the schema file.
Imports System.Net
Imports System.Net.Sockets
Imports System.Text.RegularExpressions
Imports System.Threading
Imports Mono.Data.Sqlite

Module SqlServer

    Private DatabaseFile As String

    Sub Main(ByVal args As String())
        Dim port As Integer = CInt(args(0))
        DatabaseFile = Path.GetFullPath(args(1))
        If Not File.Exists(DatabaseFile) Then
            Using conn As SqliteConnection = Open()
                For Each statement As String In Statements(Translate(File.ReadAllText(args(2))))
                    Using cmd As New SqliteCommand(statement, conn)
                        cmd.ExecuteNonQuery()
                    End Using
                Next
            End Using
        End If
        Dim listener As New TcpListener(IPAddress.Loopback, port)
        listener.Start()
        Console.WriteLine("SqlServer stand-in listening on 127.0.0.1:" & port & " with " & DatabaseFile)
        Do
            Dim client As TcpClient = listener.AcceptTcpClient()
            Dim worker As New Thread(Sub() Serve(client)) With {.IsBackground = True}
            worker.Start()
        Loop
    End Sub

    Private Function Open() As SqliteConnection
        Dim conn As New SqliteConnection("Data Source=" & DatabaseFile & ";Version=3;Default Timeout=30")
        conn.Open()
        Return conn
    End Function

    Private Sub Serve(ByVal client As TcpClient)
        Try
            Using conn As SqliteConnection = Open()
                Dim session As New TdsSession(client.GetStream(), conn)
                session.Run()
            End Using
            client.Close()
        Catch ex As IOException
            ' The client went away.
        Catch ex As Exception
            Console.Error.WriteLine(ex)
        End Try
    End Sub

    ''' <summary>Rewrites SQL Server's dialect where SQLite reads it otherwise.</summary>
    Friend Function Translate(ByVal sql As String) As String
        ' Only these four rewrites are made. Other T-SQL, such as TOP or GETDATE(), reaches SQLite
        ' unchanged and fails there.
        sql = Regex.Replace(sql, "\[dbo\]\.|\bdbo\.", "", RegexOptions.IgnoreCase)
        sql = Regex.Replace(sql, "SCOPE_IDENTITY\(\)", "last_insert_rowid()", RegexOptions.IgnoreCase)
        sql = Regex.Replace(sql, "\bINT\s+IDENTITY\s*\(\s*1\s*,\s*1\s*\)\s+NOT\s+NULL\s+PRIMARY\s+KEY", "INTEGER PRIMARY KEY AUTOINCREMENT", RegexOptions.IgnoreCase)
        Return Regex.Replace(sql, "\(\s*MAX\s*\)", "", RegexOptions.IgnoreCase)
    End Function

    ''' <summary>Splits a batch on the semicolons that stand outside quotes and brackets.</summary>
    Friend Function Statements(ByVal sql As String) As List(Of String)
        Dim result As New List(Of String)
        Dim current As New StringBuilder
        Dim closer As Char = Nothing
        For Each c As Char In sql
            If closer <> Nothing Then
                If c = closer Then closer = Nothing
            ElseIf c = "'"c OrElse c = """"c Then
                closer = c
            ElseIf c = "["c Then
                closer = "]"c
            ElseIf c = ";"c Then
                result.Add(current.ToString()) : current.Clear() : Continue For
            End If
            current.Append(c)
        Next
        result.Add(current.ToString())
        result.RemoveAll(Function(s) Regex.Replace(s, "--[^\n]*", "").Trim() = "")
        Return result
    End Function

End Module

Friend Class TdsSession

    Private Const PacketSize As Integer = 4096
    Private Const DoneMore As Integer = &H1, DoneError As Integer = &H2, DoneCount As Integer = &H10
    Private Shared ReadOnly Collation As Byte() = {&H9, &H4, &HD0, &H0, &H34}

    Private ReadOnly Stream As NetworkStream
    Private ReadOnly Conn As SqliteConnection
    Private PacketId As Byte

    Friend Sub New(ByVal aStream As NetworkStream, ByVal aConnection As SqliteConnection)
        Stream = aStream
        Conn = aConnection
    End Sub

    Friend Sub Run()
        Do
            Dim type As Integer
            Dim message As Byte() = ReadMessage(type)
            If message Is Nothing Then Return
            Select Case type
                ' The PRELOGIN answer sets encryption to not supported. A client that insists on
                ' encryption therefore can't connect, whereas SQL Server can offer TLS.
                Case &H12 : Send(&H4, PreLogin())
                ' The LOGIN7 body is never read, so any user name and password are accepted. SQL
                ' Server checks the credentials at this step.
                Case &H10 : Send(&H4, LoginAck())
                Case &H1 : Send(&H4, Execute(Batch(message), New List(Of SqliteParameter), False))
                Case &H3
                    Dim parameters As New List(Of SqliteParameter)
                    Dim statement As String = Rpc(message, parameters)
                    Send(&H4, Execute(statement, parameters, True))
                Case Else : Send(&H4, Done(&HFD, &H20, 0, 0))
            End Select
        Loop
    End Sub

#Region "Packets"

    Private Function ReadExactly(ByVal count As Integer) As Byte()
        Dim buffer(count - 1) As Byte
        Dim read As Integer = 0
        While read < count
            Dim n As Integer = Stream.Read(buffer, read, count - read)
            If n = 0 Then Return Nothing
            read += n
        End While
        Return buffer
    End Function

    Private Function ReadMessage(ByRef type As Integer) As Byte()
        Dim message As New MemoryStream
        Do
            Dim header As Byte() = ReadExactly(8)
            If header Is Nothing Then Return Nothing
            type = header(0)
            Dim body As Byte() = ReadExactly((header(2) * 256 + header(3)) - 8)
            If body Is Nothing Then Return Nothing
            message.Write(body, 0, body.Length)
            If (header(1) And 1) = 1 Then Return message.ToArray()
        Loop
    End Function

    Private Sub Send(ByVal type As Byte, ByVal payload As Byte())
        Dim offset As Integer = 0
        Do
            Dim size As Integer = Math.Min(PacketSize - 8, payload.Length - offset)
            Dim last As Boolean = offset + size >= payload.Length
            PacketId = CByte((PacketId + 1) Mod 256)
            Dim header As Byte() = {type, CByte(If(last, 1, 0)), CByte((size + 8) \ 256), CByte((size + 8) Mod 256), 0, 51, PacketId, 0}
            Stream.Write(header, 0, 8)
            Stream.Write(payload, offset, size)
            offset += size
            If last Then Exit Do
        Loop
        Stream.Flush()
    End Sub

#End Region

#Region "Login"

    Private Shared Function PreLogin() As Byte()
        Dim w As New BinaryWriter(New MemoryStream)
        ' VERSION at 21 (6 bytes), ENCRYPTION at 27 (not supported), INSTOPT at 28, MARS at 29.
        w.Write(New Byte() {0, 0, 21, 0, 6, 1, 0, 27, 0, 1, 2, 0, 28, 0, 1, 4, 0, 29, 0, 1, &HFF})
        w.Write(New Byte() {16, 0, 0, 0, 0, 0, 2, 0, 0})
        Return CType(w.BaseStream, MemoryStream).ToArray()
    End Function

    Private Shared Function LoginAck() As Byte()
        Dim w As New BinaryWriter(New MemoryStream)
        EnvChange(w, 1, BVarChar("SFB"), BVarChar("master"))
        EnvChange(w, 7, New Byte() {5}.Concat(Collation).ToArray(), New Byte() {0})
        ' The packet size is always 4096, whatever size the client asked for. SQL Server grants
        ' the requested size within its limits.
        EnvChange(w, 4, BVarChar(PacketSize.ToString()), BVarChar(PacketSize.ToString()))
        Dim ack As Byte() = New Byte() {1, &H74, 0, 0, &H4}.Concat(BVarChar("Microsoft SQL Server")).Concat(New Byte() {16, 0, 0, 0}).ToArray()
        w.Write(CByte(&HAD)) : w.Write(CUShort(ack.Length)) : w.Write(ack)
        w.Write(Done(&HFD, 0, 0, 0))
        Return CType(w.BaseStream, MemoryStream).ToArray()
    End Function

    Private Shared Sub EnvChange(ByVal w As BinaryWriter, ByVal type As Byte, ByVal newValue As Byte(), ByVal oldValue As Byte())
        w.Write(CByte(&HE3)) : w.Write(CUShort(1 + newValue.Length + oldValue.Length))
        w.Write(type) : w.Write(newValue) : w.Write(oldValue)
    End Sub

    Private Shared Function BVarChar(ByVal text As String) As Byte()
        Return New Byte() {CByte(text.Length)}.Concat(Encoding.Unicode.GetBytes(text)).ToArray()
    End Function

#End Region

#Region "Requests"

    Private Shared Function SkipHeaders(ByVal r As BinaryReader) As BinaryReader
        Dim total As Integer = r.ReadInt32()
        r.BaseStream.Position = total
        Return r
    End Function

    Private Shared Function Batch(ByVal message As Byte()) As String
        Dim r As BinaryReader = SkipHeaders(New BinaryReader(New MemoryStream(message)))
        Return Encoding.Unicode.GetString(message, CInt(r.BaseStream.Position), message.Length - CInt(r.BaseStream.Position))
    End Function

    ''' <summary>Reads an sp_executesql call: its statement, and its parameters for SQLite.</summary>
    Private Shared Function Rpc(ByVal message As Byte(), ByVal parameters As List(Of SqliteParameter)) As String
        Dim r As BinaryReader = SkipHeaders(New BinaryReader(New MemoryStream(message)))
        Dim nameLength As UShort = r.ReadUInt16()
        If nameLength = &HFFFF Then r.ReadUInt16() Else r.ReadBytes(nameLength * 2)
        r.ReadUInt16()
        Dim statement As String = Nothing
        Dim index As Integer = 0
        While r.BaseStream.Position < message.Length
            Dim name As String = Encoding.Unicode.GetString(r.ReadBytes(r.ReadByte() * 2))
            r.ReadByte()
            Dim value As Object = ReadValue(r)
            If index = 0 Then
                statement = CStr(value)
            ElseIf index > 1 Then
                ' SQLite has no Boolean or Decimal type, so these parameters become 0 or 1 and
                ' Double. Decimals lose any precision that a Double can't hold, which SQL Server
                ' would keep.
                If TypeOf value Is Boolean Then value = If(CBool(value), 1L, 0L)
                If TypeOf value Is Decimal OrElse TypeOf value Is Single Then value = Convert.ToDouble(value)
                parameters.Add(New SqliteParameter(name, value))
            End If
            index += 1
        End While
        Return statement
    End Function

    Private Shared Function ReadValue(ByVal r As BinaryReader) As Object
        Dim type As Byte = r.ReadByte()
        Select Case type
            Case &H26, &H68, &H6D ' INTN, BITN, FLTN
                r.ReadByte()
                Dim length As Integer = r.ReadByte()
                Dim data As Byte() = r.ReadBytes(length)
                If length = 0 Then Return DBNull.Value
                If type = &H68 Then Return data(0) <> 0
                If type = &H6D Then Return If(length = 4, CDbl(BitConverter.ToSingle(data, 0)), BitConverter.ToDouble(data, 0))
                Select Case length
                    Case 1 : Return CLng(data(0))
                    Case 2 : Return CLng(BitConverter.ToInt16(data, 0))
                    Case 4 : Return CLng(BitConverter.ToInt32(data, 0))
                    Case Else : Return BitConverter.ToInt64(data, 0)
                End Select
            Case &H6A, &H6C ' DECIMALN, NUMERICN
                r.ReadByte() : r.ReadByte()
                Dim scale As Byte = r.ReadByte()
                Dim length As Integer = r.ReadByte()
                If length = 0 Then Return DBNull.Value
                Dim positive As Boolean = r.ReadByte() = 1
                Dim magnitude As Byte() = r.ReadBytes(length - 1)
                Array.Resize(magnitude, 16)
                Return New Decimal(BitConverter.ToInt32(magnitude, 0), BitConverter.ToInt32(magnitude, 4), BitConverter.ToInt32(magnitude, 8), Not positive, scale)
            Case &HE7, &HA7, &HEF, &HAF ' NVARCHAR, VARCHAR, NCHAR, CHAR
                Dim maxLength As UShort = r.ReadUInt16()
                r.ReadBytes(5)
                Dim data As Byte()
                If maxLength = &HFFFF Then
                    data = ReadPlp(r)
                Else
                    Dim length As UShort = r.ReadUInt16()
                    data = If(length = &HFFFF, Nothing, r.ReadBytes(length))
                End If
                If data Is Nothing Then Return DBNull.Value
                Return If(type = &HE7 OrElse type = &HEF, Encoding.Unicode.GetString(data), Encoding.Default.GetString(data))
            Case &H63, &H23 ' NTEXT, TEXT
                r.ReadInt32() : r.ReadBytes(5)
                Dim length As Integer = r.ReadInt32()
                If length = -1 Then Return DBNull.Value
                Dim data As Byte() = r.ReadBytes(length)
                Return If(type = &H63, Encoding.Unicode.GetString(data), Encoding.Default.GetString(data))
            Case Else
                ' This stub doesn't read date, time, binary or GUID parameters and throws on them.
                ' SQL Server accepts all of these.
                Throw New NotSupportedException("TDS type 0x" & type.ToString("X2"))
        End Select
    End Function

    Private Shared Function ReadPlp(ByVal r As BinaryReader) As Byte()
        If r.ReadUInt64() = &HFFFFFFFFFFFFFFFFUL Then Return Nothing
        Dim data As New MemoryStream
        Do
            Dim chunk As Integer = r.ReadInt32()
            If chunk = 0 Then Return data.ToArray()
            data.Write(r.ReadBytes(chunk), 0, chunk)
        Loop
    End Function

#End Region

#Region "Answers"

    ''' <summary>Runs each statement of the batch and answers with its rows and counts.</summary>
    Private Function Execute(ByVal sql As String, ByVal parameters As List(Of SqliteParameter), ByVal rpc As Boolean) As Byte()
        Dim w As New BinaryWriter(New MemoryStream)
        Dim doneToken As Byte = If(rpc, CByte(&HFF), CByte(&HFD))
        Try
            Dim list As List(Of String) = Statements(Translate(sql))
            For i As Integer = 0 To list.Count - 1
                Dim more As Integer = If(rpc OrElse i < list.Count - 1, DoneMore, 0)
                Using cmd As New SqliteCommand(list(i), Conn)
                    For Each p As SqliteParameter In parameters
                        If Regex.IsMatch(list(i), Regex.Escape(p.ParameterName) & "\b") Then cmd.Parameters.Add(New SqliteParameter(p.ParameterName, p.Value))
                    Next
                    ' A result set is sent only when the statement's first word is SELECT. For
                    ' example, a statement starting WITH ... SELECT runs without returning its
                    ' rows, whereas SQL Server would return them.
                    Dim verb As String = list(i).TrimStart(" "c, "("c, vbCr, vbLf, vbTab).Split(" "c, vbCr, vbLf, vbTab)(0).ToUpperInvariant()
                    If verb = "SELECT" Then
                        Using reader As SqliteDataReader = cmd.ExecuteReader()
                            w.Write(Done(doneToken, more Or DoneCount, &HC1, WriteRows(w, reader)))
                        End Using
                    Else
                        Dim count As Integer = cmd.ExecuteNonQuery()
                        Dim curCmd As Integer = Array.IndexOf(New String() {"INSERT", "DELETE", "UPDATE"}, verb)
                        If curCmd >= 0 Then
                            w.Write(Done(doneToken, more Or DoneCount, &HC3 + curCmd, count))
                        Else
                            w.Write(Done(doneToken, more, 0, 0))
                        End If
                    End If
                End Using
            Next
            If rpc Then
                w.Write(CByte(&H79)) : w.Write(0)
                w.Write(Done(&HFE, 0, &HE0, 0))
            ElseIf list.Count = 0 Then
                w.Write(Done(&HFD, 0, 0, 0))
            End If
        Catch ex As Exception
            WriteError(w, ex.Message)
            w.Write(Done(If(rpc, CByte(&HFE), CByte(&HFD)), DoneError, 0, 0))
        End Try
        Return CType(w.BaseStream, MemoryStream).ToArray()
    End Function

    Private Enum Column
        Int16 = 2
        Int32 = 4
        Int64 = 8
        Bit
        Float
        Text
    End Enum

    Private Shared Function KindOf(ByVal reader As SqliteDataReader, ByVal i As Integer) As Column
        Dim declared As String = If(reader.GetDataTypeName(i), "").ToUpperInvariant()
        If declared.StartsWith("SMALLINT") Then Return Column.Int16
        If declared.StartsWith("BIGINT") Then Return Column.Int64
        If declared.StartsWith("INT") Then Return Column.Int32
        If declared.StartsWith("BIT") Then Return Column.Bit
        ' Decimal and numeric columns are sent as 8-byte floats. A client therefore reads Double
        ' where SQL Server would give Decimal.
        If declared.StartsWith("DECIMAL") OrElse declared.StartsWith("NUMERIC") OrElse declared.StartsWith("FLOAT") OrElse declared.StartsWith("REAL") Then Return Column.Float
        If declared <> "" Then Return Column.Text
        Dim fieldType As Type = reader.GetFieldType(i)
        If fieldType Is GetType(Long) OrElse fieldType Is GetType(Integer) Then Return Column.Int64
        If fieldType Is GetType(Double) Then Return Column.Float
        Return Column.Text
    End Function

    ''' <summary>Writes COLMETADATA and a ROW for each row; returns the row count.</summary>
    Private Shared Function WriteRows(ByVal w As BinaryWriter, ByVal reader As SqliteDataReader) As Integer
        Dim kinds(reader.FieldCount - 1) As Column
        w.Write(CByte(&H81)) : w.Write(CUShort(reader.FieldCount))
        For i As Integer = 0 To reader.FieldCount - 1
            kinds(i) = KindOf(reader, i)
            w.Write(0) : w.Write(CUShort(1))
            Select Case kinds(i)
                Case Column.Int16, Column.Int32, Column.Int64 : w.Write(New Byte() {&H26, CByte(kinds(i))})
                Case Column.Bit : w.Write(New Byte() {&H68, 1})
                Case Column.Float : w.Write(New Byte() {&H6D, 8})
                ' Every text column is described as NVARCHAR(MAX), whatever length it was declared
                ' with. SQL Server reports the declared size.
                Case Else : w.Write(New Byte() {&HE7, &HFF, &HFF}) : w.Write(Collation)
            End Select
            w.Write(BVarChar(reader.GetName(i)))
        Next
        Dim rows As Integer = 0
        While reader.Read()
            rows += 1
            w.Write(CByte(&HD1))
            For i As Integer = 0 To reader.FieldCount - 1
                Dim value As Object = reader.GetValue(i)
                If kinds(i) = Column.Text Then
                    If IsDBNull(value) Then
                        w.Write(&HFFFFFFFFFFFFFFFFUL)
                    Else
                        Dim data As Byte() = Encoding.Unicode.GetBytes(Convert.ToString(value, Globalization.CultureInfo.InvariantCulture))
                        w.Write(CULng(data.Length))
                        If data.Length > 0 Then w.Write(data.Length) : w.Write(data)
                        w.Write(0)
                    End If
                ElseIf IsDBNull(value) Then
                    w.Write(CByte(0))
                Else
                    Select Case kinds(i)
                        Case Column.Int16 : w.Write(CByte(2)) : w.Write(Convert.ToInt16(value))
                        Case Column.Int32 : w.Write(CByte(4)) : w.Write(Convert.ToInt32(value))
                        Case Column.Int64 : w.Write(CByte(8)) : w.Write(Convert.ToInt64(value))
                        Case Column.Bit : w.Write(CByte(1)) : w.Write(CByte(If(Convert.ToBoolean(value), 1, 0)))
                        Case Column.Float : w.Write(CByte(8)) : w.Write(Convert.ToDouble(value))
                    End Select
                End If
            Next
        End While
        Return rows
    End Function

    Private Shared Function Done(ByVal token As Byte, ByVal status As Integer, ByVal curCmd As Integer, ByVal count As Long) As Byte()
        Dim w As New BinaryWriter(New MemoryStream)
        w.Write(token) : w.Write(CUShort(status)) : w.Write(CUShort(curCmd)) : w.Write(count)
        Return CType(w.BaseStream, MemoryStream).ToArray()
    End Function

    Private Shared Sub WriteError(ByVal w As BinaryWriter, ByVal message As String)
        Dim body As New BinaryWriter(New MemoryStream)
        ' Every error goes out as number 50000, state 1 and severity 16, carrying SQLite's own
        ' message. Code that checks SQL Server error numbers, such as 2627 for a duplicate key,
        ' will not find them.
        body.Write(50000) : body.Write(CByte(1)) : body.Write(CByte(16))
        body.Write(CUShort(message.Length)) : body.Write(Encoding.Unicode.GetBytes(message))
        body.Write(BVarChar("SqlServer")) : body.Write(CByte(0)) : body.Write(1)
        Dim data As Byte() = CType(body.BaseStream, MemoryStream).ToArray()
        w.Write(CByte(&HAA)) : w.Write(CUShort(data.Length)) : w.Write(data)
    End Sub

#End Region

End Class
