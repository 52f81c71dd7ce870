' Stand-in for SQL Server (the real server can't be had here): speaks the TDS subset
' that Mono's SqlClient uses and hands each statement to SQLite.
' Usage: SqlServer.exe PORT DBFILE [script.sql ...]
Module Program
    Dim Db As SqliteConnection

    Sub Main(args As String())
        Db = New SqliteConnection("Data Source=" & args(1))
        Db.Open()
        For i = 2 To args.Length - 1
            Using cmd = Db.CreateCommand()
                cmd.CommandText = File.ReadAllText(args(i))
                cmd.ExecuteNonQuery()
            End Using
        Next
        Dim listener As New TcpListener(IPAddress.Loopback, CInt(args(0)))
        listener.Start()
        Console.WriteLine("listening on 127.0.0.1:" & args(0))
        Console.Out.Flush()
        Do
            Dim client = listener.AcceptTcpClient()
            Dim t As New Thread(Sub() Serve(client))
            t.IsBackground = True
            t.Start()
        Loop
    End Sub

    ' One connection: read a message, answer it, until the client goes away.
    Sub Serve(client As TcpClient)
        Try
            Using client
                Dim s = client.GetStream()
                Do
                    Dim type As Byte
                    Dim m = TdsReader.ReadMessage(s, type)
                    If m Is Nothing Then Exit Do
                    Dim w As New TdsWriter()
                    Select Case type
                        Case &H12 : w.PreLogin()
                        Case &H10 : w.Login(TdsReader.LoginDatabase(m))
                        Case &H1, &H3 : Execute(w, m, type = &H3)
                        Case &H6 : w.Done(&HFD, &H20, 0, 0)
                    End Select
                    w.Send(s)
                Loop
            End Using
        Catch ex As Exception ' the client went away (or sent what this stand-in can't read): drop the connection
        End Try
    End Sub

    ' Runs a SQL batch (0x01) or an sp_executesql RPC (0x03) on SQLite and writes its results.
    Sub Execute(w As TdsWriter, m As Byte(), rpc As Boolean)
        Dim doneToken = If(rpc, &HFF, &HFD), start = w.Buf.Length, failed = False
        Try
            SyncLock Db
                Using cmd = Db.CreateCommand()
                    If rpc Then ' @stmt, @params (ignored), then the values, bound by name
                        Dim ps = New TdsReader(m).RpcParams()
                        cmd.CommandText = CStr(ps(0).Value)
                        For Each p In ps.Skip(2)
                            cmd.Parameters.Add(New SqliteParameter(p.Key, p.Value))
                        Next
                    Else ' skip ALL_HEADERS
                        cmd.CommandText = Encoding.Unicode.GetString(m, BitConverter.ToInt32(m, 0), m.Length - BitConverter.ToInt32(m, 0))
                    End If
                    Using r = cmd.ExecuteReader()
                        Dim sets = 0, more = True
                        While more
                            Dim n As Long = -1
                            If r.FieldCount > 0 Then
                                Dim kinds(r.FieldCount - 1) As Integer
                                For i = 0 To kinds.Length - 1
                                    kinds(i) = TdsWriter.Kind(r.GetFieldType(i))
                                Next
                                w.ColMetaData(r, kinds)
                                n = 0
                                While r.Read()
                                    w.Row(r, kinds)
                                    n += 1
                                End While
                                sets += 1
                            End If
                            more = r.NextResult()
                            If n >= 0 Then w.Done(doneToken, &H10 Or If(more Or rpc, 1, 0), &HC1, n)
                        End While
                        If sets = 0 Then w.Done(doneToken, &H10 Or If(rpc, 1, 0), 0, Math.Max(r.RecordsAffected, 0))
                    End Using
                End Using
            End SyncLock
        Catch ex As Exception
            w.Buf.SetLength(start)
            w.ErrorToken(ex.Message)
            w.Done(doneToken, &H2 Or If(rpc, 1, 0), 0, 0)
            failed = True
        End Try
        If rpc Then
            w.Bytes(New Byte() {&H79, 0, 0, 0, 0})
            w.Done(&HFE, If(failed, 2, 0), 0, 0)
        End If
    End Sub
End Module
