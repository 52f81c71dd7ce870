' Stand-in for SQL Server (the real server can't be had here): speaks the TDS subset
' that Mono's SqlClient uses and hands each statement to SQLite.
' This part reads TDS messages and the parameters of an sp_executesql RPC.
Class TdsReader
    Inherits BinaryReader

    Sub New(message As Byte())
        MyBase.New(New MemoryStream(message))
    End Sub

    ' Reads packets until the end-of-message status bit; Nothing when the client has gone.
    Shared Function ReadMessage(s As Stream, ByRef type As Byte) As Byte()
        Dim rd As New BinaryReader(s), ms As New MemoryStream()
        Do
            Dim h = rd.ReadBytes(8)
            If h.Length < 8 Then Return Nothing
            type = h(0)
            Dim n = h(2) * 256 + h(3) - 8, body = rd.ReadBytes(n)
            If body.Length < n Then Return Nothing
            ms.Write(body, 0, n)
            If (h(1) And 1) = 1 Then Return ms.ToArray()
        Loop
    End Function

    ' LOGIN7: the database name's offset and length (in characters) are at bytes 68 and 70.
    Shared Function LoginDatabase(m As Byte()) As String
        Dim count = BitConverter.ToUInt16(m, 70)
        Return If(count = 0, "master", Encoding.Unicode.GetString(m, BitConverter.ToUInt16(m, 68), count * 2))
    End Function

    Function Text(bytes As Integer) As String
        Return Encoding.Unicode.GetString(ReadBytes(bytes))
    End Function

    ' The parameters in order (name, value): @stmt, @params, then the statement's values.
    Function RpcParams() As List(Of KeyValuePair(Of String, Object))
        BaseStream.Position = ReadInt32() ' skip ALL_HEADERS
        If ReadUInt16() <> &HFFFF OrElse ReadUInt16() <> 10 Then Throw New NotSupportedException("only sp_executesql is supported")
        ReadUInt16() ' option flags
        Dim ps As New List(Of KeyValuePair(Of String, Object))
        While BaseStream.Position < BaseStream.Length
            Dim name = Text(ReadByte() * 2)
            ReadByte() ' status flags
            ps.Add(New KeyValuePair(Of String, Object)(name, Value()))
        End While
        Return ps
    End Function

    ' TYPE_INFO then the value; DateTime values become 'yyyy-MM-dd HH:mm:ss' text.
    Function Value() As Object
        Dim type = ReadByte()
        If type = &HE7 Then ' NVARCHAR: max length, collation, then length and text, or PLP chunks for nvarchar(max)
            Dim max = ReadUInt16()
            ReadBytes(5)
            If max <> &HFFFF Then
                Dim n = ReadUInt16()
                Return If(n = &HFFFF, DBNull.Value, Text(n))
            End If
            If ReadInt64() = -1 Then Return DBNull.Value
            Dim sb As New StringBuilder()
            Do
                Dim n = ReadInt32()
                If n = 0 Then Return sb.ToString()
                sb.Append(Text(n))
            Loop
        End If
        If type <> &H26 AndAlso type <> &H68 AndAlso type <> &H6D AndAlso type <> &H6F Then
            Throw New NotSupportedException("parameter type 0x" & Hex(type) & " is not supported")
        End If
        ReadByte() ' max length
        Dim len = ReadByte()
        If len = 0 Then Return DBNull.Value
        Select Case type
            Case &H68 : Return If(ReadByte() = 0, 0, 1)
            Case &H6D : Return If(len = 4, ReadSingle(), ReadDouble())
            Case &H6F
                Dim d = New DateTime(1900, 1, 1)
                If len = 4 Then
                    d = d.AddDays(ReadUInt16()).AddMinutes(ReadUInt16())
                Else
                    d = d.AddDays(ReadInt32()).AddMilliseconds(Math.Round(ReadUInt32() / 0.3))
                End If
                Return d.ToString("yyyy-MM-dd HH:mm:ss", CultureInfo.InvariantCulture)
        End Select
        Select Case len
            Case 1 : Return CInt(ReadByte())
            Case 2 : Return CInt(ReadInt16())
            Case 4 : Return ReadInt32()
            Case Else : Return ReadInt64()
        End Select
    End Function
End Class
