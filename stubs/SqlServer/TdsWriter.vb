' Stand-in for SQL Server (the real server can't be had here): speaks the TDS subset
' that Mono's SqlClient uses and hands each statement to SQLite.
' This part writes the reply tokens and sends them as TDS packets.
Class TdsWriter
    Public Buf As New MemoryStream()
    Shared ReadOnly Collation As Byte() = {&H9, &H4, &HD0, &H0, &H34} ' SQL_Latin1_General_CP1_CI_AS
    Shared ReadOnly Epoch As New DateTime(1900, 1, 1)
    Const PacketSize = 4096

    Sub B(v As Integer)
        Buf.WriteByte(CByte(v And &HFF))
    End Sub
    Sub U16(v As Integer)
        B(v) : B(v >> 8)
    End Sub
    Sub Bytes(v As Byte())
        Buf.Write(v, 0, v.Length)
    End Sub
    Sub BVar(s As String) ' B_VARCHAR: 1-byte length in characters, UTF-16LE
        B(s.Length) : Bytes(Encoding.Unicode.GetBytes(s))
    End Sub

    Sub PreLogin()
        ' VERSION, ENCRYPTION (2 = not supported), INSTOPT, THREADID, MARS: token, offset, length; 0xFF; data
        Bytes(New Byte() {0, 0, 26, 0, 6, 1, 0, 32, 0, 1, 2, 0, 33, 0, 1, 3, 0, 34, 0, 4, 4, 0, 38, 0, 1, &HFF,
                          15, 0, 7, &HD0, 0, 0, 2, 0, 0, 0, 0, 0, 0})
    End Sub

    Sub Login(database As String)
        EnvChange(1, database, "master")
        B(&HE3) : U16(8) : B(7) : B(5) : Bytes(Collation) : B(0)
        EnvChange(4, CStr(PacketSize), CStr(PacketSize))
        Dim prog = "SQLite stand-in"
        B(&HAD) : U16(10 + prog.Length * 2) : B(1) : Bytes(New Byte() {&H74, 0, 0, 4}) : BVar(prog) : Bytes(New Byte() {15, 0, 7, &HD0})
        B(&HAE) : B(&HFF) ' FEATUREEXTACK, no features
        Done(&HFD, 0, 0, 0)
    End Sub

    Sub EnvChange(type As Integer, newValue As String, oldValue As String)
        B(&HE3) : U16(3 + 2 * (newValue.Length + oldValue.Length)) : B(type) : BVar(newValue) : BVar(oldValue)
    End Sub

    ' DONE (0xFD), DONEPROC (0xFE) or DONEINPROC (0xFF), TDS 7.2+ with an 8-byte row count.
    Sub Done(token As Integer, status As Integer, curCmd As Integer, count As Long)
        B(token) : U16(status) : U16(curCmd) : Bytes(BitConverter.GetBytes(count))
    End Sub

    Sub ErrorToken(message As String)
        If message.Length > 2000 Then message = message.Substring(0, 2000)
        Dim server = "SQLITE"
        B(&HAA) : U16(4 + 1 + 1 + 2 + message.Length * 2 + 1 + server.Length * 2 + 1 + 4)
        Bytes(BitConverter.GetBytes(50000)) : B(1) : B(16)
        U16(message.Length) : Bytes(Encoding.Unicode.GetBytes(message))
        BVar(server) : BVar("") : Bytes(BitConverter.GetBytes(1))
    End Sub

    ' Column kinds: 0 NVARCHAR(4000), 1 INTN 4, 2 INTN 8, 3 FLTN 8, 4 DATETIMEN 8.
    Shared Function Kind(t As Type) As Integer
        Select Case Type.GetTypeCode(t)
            Case TypeCode.Int32 : Return 1
            Case TypeCode.Int64, TypeCode.Int16, TypeCode.Byte, TypeCode.Boolean : Return 2
            Case TypeCode.Double, TypeCode.Single, TypeCode.Decimal : Return 3
            Case TypeCode.DateTime : Return 4
        End Select
        Return 0
    End Function

    Sub ColMetaData(r As IDataReader, kinds As Integer())
        B(&H81) : U16(kinds.Length)
        For i = 0 To kinds.Length - 1
            Bytes(New Byte() {0, 0, 0, 0, 1, 0}) ' UserType, Flags (nullable)
            Select Case kinds(i)
                Case 0 : B(&HE7) : U16(8000) : Bytes(Collation)
                Case 1 : B(&H26) : B(4)
                Case 2 : B(&H26) : B(8)
                Case 3 : B(&H6D) : B(8)
                Case 4 : B(&H6F) : B(8)
            End Select
            BVar(r.GetName(i))
        Next
    End Sub

    Sub Row(r As IDataReader, kinds As Integer())
        B(&HD1)
        For i = 0 To kinds.Length - 1
            Dim v As Byte() = Nothing
            Try
                If Not r.IsDBNull(i) Then v = Value(kinds(i), r.GetValue(i))
            Catch ex As Exception ' a value that doesn't fit its column's type is sent as NULL
            End Try
            If kinds(i) = 0 Then U16(If(v Is Nothing, &HFFFF, v.Length)) Else B(If(v Is Nothing, 0, v.Length))
            If v IsNot Nothing Then Bytes(v)
        Next
    End Sub

    Shared Function Value(kind As Integer, o As Object) As Byte()
        Select Case kind
            Case 1 : Return BitConverter.GetBytes(Convert.ToInt32(o))
            Case 2 : Return BitConverter.GetBytes(Convert.ToInt64(o))
            Case 3 : Return BitConverter.GetBytes(Convert.ToDouble(o))
            Case 4 ' days since 1900-01-01, then 1/300 s since midnight
                Dim d = Convert.ToDateTime(o, CultureInfo.InvariantCulture)
                Return BitConverter.GetBytes(CLng((d.Date - Epoch).TotalDays) And &HFFFFFFFFL Or (d.TimeOfDay.Ticks * 3 \ 100000) << 32)
        End Select
        Return Encoding.Unicode.GetBytes(Convert.ToString(o, CultureInfo.InvariantCulture))
    End Function

    ' Sends the buffer as reply packets (type 0x04), status 0x01 on the last one.
    Sub Send(s As Stream)
        Dim data = Buf.ToArray()
        Dim pos = 0, id = 1
        Do
            Dim n = Math.Min(PacketSize - 8, data.Length - pos)
            Dim last = pos + n >= data.Length
            s.Write(New Byte() {4, If(last, 1, 0), (n + 8) >> 8, (n + 8) And &HFF, 0, 0, id And &HFF, 0}, 0, 8)
            s.Write(data, pos, n)
            pos += n : id += 1
            If last Then Exit Do
        Loop
        s.Flush()
    End Sub
End Class
