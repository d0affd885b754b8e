' One client connection of the SQL Server stand-in: the TDS 7.4 messages that SqlClient sends
' (PRELOGIN, LOGIN7, SQL batch, RPC, attention) and the token streams it reads back.
Imports System.IO
Imports System.Net.Sockets
Imports System.Text
Imports Microsoft.Data.Sqlite

Public Class TdsSession
    Private Const PacketSize As Integer = 4096
    Private ReadOnly client As TcpClient
    Private ReadOnly stream As NetworkStream
    Private ReadOnly db As Database
    Private ReadOnly Unicode As Encoding = Encoding.Unicode
    Private Shared ReadOnly Collation As Byte() = {&H9, &H4, &HD0, &H0, &H34}

    Public Sub New(client As TcpClient, db As Database)
        Me.client = client
        Me.stream = client.GetStream()
        Me.db = db
    End Sub

    Public Sub Run()
        Try
            Do
                Dim type As Byte
                Dim message = ReadMessage(type)
                If message Is Nothing Then Exit Do
                Select Case type
                    Case &H12 : Send(PreloginResponse())
                    ' Any LOGIN7 is accepted without its user name or password being read, whereas
                    ' SQL Server refuses a wrong login with an error.
                    Case &H10 : Send(LoginResponse())
                    Case &H1 : Send(Batch(message))
                    Case &H3 : Send(Rpc(message))
                    Case &H6 : Send(Done(&HFD, &H20, 0))
                End Select
            Loop
        Catch ex As Exception
        Finally
            client.Close()
        End Try
    End Sub

    ''' <summary>Reads packets up to the one marked end of message; Nothing when the client has gone.</summary>
    Private Function ReadMessage(ByRef type As Byte) As Byte()
        Dim message As New MemoryStream
        Dim header(7) As Byte
        Do
            If Not ReadExactly(header) Then Return Nothing
            type = header(0)
            Dim body((header(2) * 256 + header(3)) - 8 - 1) As Byte
            If Not ReadExactly(body) Then Return Nothing
            message.Write(body, 0, body.Length)
        Loop Until (header(1) And 1) = 1
        Return message.ToArray()
    End Function

    Private Function ReadExactly(buffer As Byte()) As Boolean
        Dim read = 0
        While read < buffer.Length
            Dim n = stream.Read(buffer, read, buffer.Length - read)
            If n = 0 Then Return False
            read += n
        End While
        Return True
    End Function

    Private Sub Send(body As Byte())
        Dim offset = 0, packetId As Byte = 1
        Do
            Dim size = Math.Min(PacketSize - 8, body.Length - offset)
            Dim last = offset + size = body.Length
            Dim packet(size + 7) As Byte
            packet(0) = &H4
            packet(1) = If(last, CByte(1), CByte(0))
            packet(2) = CByte((size + 8) >> 8)
            packet(3) = CByte((size + 8) And &HFF)
            packet(6) = packetId
            Array.Copy(body, offset, packet, 8, size)
            stream.Write(packet, 0, packet.Length)
            offset += size
            packetId = CByte((packetId + 1) And &HFF)
            If last Then Exit Do
        Loop
    End Sub

    Private Function PreloginResponse() As Byte()
        ' VERSION at offset 11 (6 bytes), ENCRYPTION at offset 17 (1 byte: not supported), end.
        Return New Byte() {0, 0, 11, 0, 6, 1, 0, 17, 0, 1, &HFF, 12, 0, 0, 0, 0, 0, 2}
    End Function

    Private Function LoginResponse() As Byte()
        Dim output As New MemoryStream
        Dim w As New BinaryWriter(output)
        ' The current database is always reported as WelnoZo, whatever database the login named,
        ' while SQL Server switches to and reports the one requested.
        EnvChange(w, 1, BVarChar("WelnoZo"), BVarChar("master"))
        EnvChange(w, 7, New Byte() {5}.Concat(Collation).ToArray(), New Byte() {0})
        EnvChange(w, 4, BVarChar(PacketSize.ToString()), BVarChar(PacketSize.ToString()))
        Dim ack As New MemoryStream
        ack.WriteByte(1)
        ack.Write(New Byte() {&H74, 0, 0, 4}, 0, 4)
        Dim name = BVarChar("Microsoft SQL Server")
        ack.Write(name, 0, name.Length)
        ack.Write(New Byte() {12, 0, 0, 0}, 0, 4)
        w.Write(CByte(&HAD))
        w.Write(CUShort(ack.Length))
        w.Write(ack.ToArray())
        w.Write(Done(&HFD, 0, 0))
        Return output.ToArray()
    End Function

    Private Sub EnvChange(w As BinaryWriter, type As Byte, newValue As Byte(), oldValue As Byte())
        w.Write(CByte(&HE3))
        w.Write(CUShort(1 + newValue.Length + oldValue.Length))
        w.Write(type)
        w.Write(newValue)
        w.Write(oldValue)
    End Sub

    Private Function Batch(message As Byte()) As Byte()
        Dim headers = BitConverter.ToInt32(message, 0)
        Dim sql = Unicode.GetString(message, headers, message.Length - headers)
        Return Respond(sql, Nothing, False)
    End Function

    Private Function Rpc(message As Byte()) As Byte()
        Dim r As New BinaryReader(New MemoryStream(message))
        r.ReadBytes(r.ReadInt32() - 4)
        Dim nameLength = r.ReadUInt16()
        Dim name As String = If(nameLength = &HFFFF, "#" & r.ReadUInt16(), Unicode.GetString(r.ReadBytes(nameLength * 2)))
        r.ReadUInt16()
        Dim values As New List(Of KeyValuePair(Of String, Object))
        While r.BaseStream.Position < r.BaseStream.Length
            Dim parameterName = Unicode.GetString(r.ReadBytes(r.ReadByte() * 2))
            r.ReadByte()
            values.Add(New KeyValuePair(Of String, Object)(parameterName, ReadValue(r)))
        End While
        If name = "#10" OrElse name.Equals("sp_executesql", StringComparison.OrdinalIgnoreCase) Then
            Return Respond(CStr(values(0).Value), values.Skip(2).ToDictionary(Function(p) p.Key, Function(p) p.Value), True)
        End If
        Dim body = db.ProcedureBody(name)
        If body Is Nothing Then Return ErrorResponse(2812, $"Could not find stored procedure '{name}'.", True)
        Return Respond(body, values.ToDictionary(Function(p) p.Key, Function(p) p.Value), True)
    End Function

    ''' <summary>A parameter's value by its TYPE_INFO: the types SqlClient sends for strings, numbers and flags.</summary>
    Private Function ReadValue(r As BinaryReader) As Object
        Dim type = r.ReadByte()
        Select Case type
            Case &HE7, &HA7
                Dim maxLength = r.ReadUInt16()
                r.ReadBytes(5)
                Dim data As Byte()
                If maxLength = &HFFFF Then
                    If r.ReadUInt64() = ULong.MaxValue Then Return Nothing
                    Dim chunks As New MemoryStream
                    Do
                        Dim chunk = r.ReadInt32()
                        If chunk = 0 Then Exit Do
                        chunks.Write(r.ReadBytes(chunk), 0, chunk)
                    Loop
                    data = chunks.ToArray()
                Else
                    Dim length = r.ReadUInt16()
                    If length = &HFFFF Then Return Nothing
                    data = r.ReadBytes(length)
                End If
                Return If(type = &HE7, Unicode.GetString(data), Encoding.Latin1.GetString(data))
            Case &H26, &H68
                r.ReadByte()
                Select Case r.ReadByte()
                    Case 0 : Return Nothing
                    Case 1 : Return CLng(r.ReadByte())
                    Case 2 : Return CLng(r.ReadInt16())
                    Case 4 : Return CLng(r.ReadInt32())
                    Case Else : Return r.ReadInt64()
                End Select
        End Select
        ' Only nvarchar, varchar, int and bit parameters are read. Any other type that SQL Server
        ' would accept, such as a date or a decimal, throws here, and Run then closes the
        ' connection.
        Throw New NotSupportedException($"Parameter type 0x{type:X2}")
    End Function

    ''' <summary>Runs the SQL and writes its result sets, row counts and errors as tokens.</summary>
    Private Function Respond(sql As String, parameters As IDictionary(Of String, Object), isRpc As Boolean) As Byte()
        Dim results As List(Of ResultSet)
        Dim rowsAffected As Integer
        Try
            results = db.Execute(sql, parameters, rowsAffected)
        Catch ex As SqliteException
            ' The number is guessed from SQLite's message text rather than taken from the failure,
            ' as SQL Server would do. ErrorResponse then gives every error severity 16 and state
            ' 1, whatever its cause.
            Dim number = If(ex.Message.Contains("FOREIGN KEY"), 547, If(ex.Message.Contains("UNIQUE"), 2627, If(ex.Message.Contains("Conversion failed"), 245, 50000)))
            Return ErrorResponse(number, ex.Message, isRpc)
        End Try
        Dim output As New MemoryStream
        Dim doneToken As Byte = If(isRpc, CByte(&HFF), CByte(&HFD))
        For Each result In results
            WriteResult(output, result)
            Dim more = isRpc OrElse result IsNot results.Last()
            Dim bytes = Done(doneToken, If(more, &H11, &H10), result.Rows.Count)
            output.Write(bytes, 0, bytes.Length)
        Next
        If results.Count = 0 Then
            Dim bytes = Done(doneToken, If(isRpc, &H11, &H10), rowsAffected)
            output.Write(bytes, 0, bytes.Length)
        End If
        If isRpc Then WriteProcEnd(output, 0)
        Return output.ToArray()
    End Function

    Private Function ErrorResponse(number As Integer, text As String, isRpc As Boolean) As Byte()
        Dim output As New MemoryStream
        Dim body As New MemoryStream
        Dim w As New BinaryWriter(body)
        w.Write(number)
        w.Write(CByte(1))
        w.Write(CByte(16))
        w.Write(CUShort(text.Length))
        w.Write(Unicode.GetBytes(text))
        w.Write(BVarChar("WelnoZo"))
        w.Write(CByte(0))
        w.Write(1)
        output.WriteByte(&HAA)
        output.Write(BitConverter.GetBytes(CUShort(body.Length)), 0, 2)
        output.Write(body.ToArray(), 0, CInt(body.Length))
        Dim bytes = Done(If(isRpc, CByte(&HFF), CByte(&HFD)), If(isRpc, &H3, &H2), 0)
        output.Write(bytes, 0, bytes.Length)
        If isRpc Then WriteProcEnd(output, 2)
        Return output.ToArray()
    End Function

    Private Sub WriteProcEnd(output As MemoryStream, status As Integer)
        output.WriteByte(&H79)
        output.Write(BitConverter.GetBytes(0), 0, 4)
        Dim bytes = Done(&HFE, status, 0)
        output.Write(bytes, 0, bytes.Length)
    End Sub

    Private Shared Function Done(token As Byte, status As Integer, count As Long) As Byte()
        Dim bytes(12) As Byte
        bytes(0) = token
        BitConverter.GetBytes(CUShort(status)).CopyTo(bytes, 1)
        BitConverter.GetBytes(count).CopyTo(bytes, 5)
        Return bytes
    End Function

    Private Sub WriteResult(output As MemoryStream, result As ResultSet)
        Dim w As New BinaryWriter(output)
        w.Write(CByte(&H81))
        w.Write(CUShort(result.Names.Count))
        For i = 0 To result.Names.Count - 1
            ' Every column is described as nullable with user type 0, and any kind not listed
            ' becomes an nvarchar of 8000 bytes. SQL Server instead describes each column's
            ' declared type and nullability.
            w.Write(0)
            w.Write(CUShort(1))
            Select Case result.Kinds(i)
                Case ColumnKind.Int : w.Write({CByte(&H26), CByte(4)})
                Case ColumnKind.BigInt : w.Write({CByte(&H26), CByte(8)})
                Case ColumnKind.Bit : w.Write({CByte(&H68), CByte(1)})
                Case ColumnKind.Float : w.Write({CByte(&H6D), CByte(8)})
                Case ColumnKind.DateTime : w.Write({CByte(&H6F), CByte(8)})
                Case Else
                    w.Write(CByte(&HE7))
                    w.Write(CUShort(8000))
                    w.Write(Collation)
            End Select
            w.Write(BVarChar(result.Names(i)))
        Next
        For Each row In result.Rows
            w.Write(CByte(&HD1))
            For i = 0 To row.Length - 1
                WriteValue(w, result.Kinds(i), row(i))
            Next
        Next
        w.Flush()
    End Sub

    Private Sub WriteValue(w As BinaryWriter, kind As ColumnKind, value As Object)
        If value Is Nothing Then
            If kind = ColumnKind.NVarChar Then w.Write(UShort.MaxValue) Else w.Write(CByte(0))
            Return
        End If
        Select Case kind
            Case ColumnKind.Int : w.Write(CByte(4)) : w.Write(Convert.ToInt32(value))
            Case ColumnKind.BigInt : w.Write(CByte(8)) : w.Write(Convert.ToInt64(value))
            Case ColumnKind.Bit : w.Write(CByte(1)) : w.Write(CByte(If(Convert.ToInt64(value) <> 0, 1, 0)))
            Case ColumnKind.Float : w.Write(CByte(8)) : w.Write(Convert.ToDouble(value))
            Case ColumnKind.DateTime
                Dim moment = Date.Parse(CStr(value), Globalization.CultureInfo.InvariantCulture)
                w.Write(CByte(8))
                w.Write(CInt((moment.Date - New Date(1900, 1, 1)).TotalDays))
                w.Write(CInt(moment.TimeOfDay.TotalMilliseconds * 3 / 10))
            Case Else
                Dim bytes = Unicode.GetBytes(Convert.ToString(value, Globalization.CultureInfo.InvariantCulture))
                w.Write(CUShort(bytes.Length))
                w.Write(bytes)
        End Select
    End Sub

    Private Function BVarChar(text As String) As Byte()
        Return New Byte() {CByte(text.Length)}.Concat(Unicode.GetBytes(text)).ToArray()
    End Function
End Class
