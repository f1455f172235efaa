' Stand-in for SQL Server: a TDS 7.4 server on loopback that lets System.Data.SqlClient log in and call
' the board's stored procedure [WELTERIX_WT], answered from the rows of a CSV data file.
Public Class TdsServer

    ' Message types: the client's requests and the server's one reply type.
    Private Const RpcRequest As Byte = &H3
    Private Const TabularResult As Byte = &H4
    Private Const Login7 As Byte = &H10
    Private Const PreLogin As Byte = &H12
    Private Const PacketSize As Integer = 4096
    ' SQL_Latin1_General_CP1_CI_AS, the collation of the text that the server sends and expects.
    Private Shared ReadOnly Collation As Byte() = {&H9, &H4, &HD0, &H0, &H34}

    Private ReadOnly mListener As TcpListener
    Private ReadOnly mDataFile As String
    Private ReadOnly mUser As String
    Private ReadOnly mPassword As String

    ' Port 0 takes a free port; Port tells which once started.
    Public Sub New(dataFile As String, user As String, password As String, port As Integer)
        mListener = New TcpListener(IPAddress.Loopback, port)
        mDataFile = dataFile
        mUser = user
        mPassword = password
    End Sub

    Public ReadOnly Property Port As Integer
        Get
            Return CType(mListener.LocalEndpoint, IPEndPoint).Port
        End Get
    End Property

    ' Listens, and serves each connection on a thread of its own.
    Public Sub Start()
        mListener.Start()
        Dim accepting As New Thread(Sub()
                                        Do
                                            Dim client = mListener.AcceptTcpClient()
                                            Dim serving As New Thread(Sub() Serve(client))
                                            serving.IsBackground = True
                                            serving.Start()
                                        Loop
                                    End Sub)
        accepting.IsBackground = True
        accepting.Start()
    End Sub

    Private Sub Serve(client As TcpClient)
        Using client
            Dim stream = client.GetStream()
            Try
                Do
                    Dim type As Byte
                    Dim message = ReadMessage(stream, type)
                    Select Case type
                        Case PreLogin
                            Send(stream, PreLoginReply())
                        Case Login7
                            Dim loggedIn As Boolean
                            Send(stream, Reply(Sub(w) loggedIn = LogIn(message, w)))
                            If Not loggedIn Then Return
                        Case RpcRequest
                            Send(stream, Reply(Sub(w) CallProcedure(message, w)))
                        Case Else
                            Return
                    End Select
                Loop
            Catch ex As Exception
                ' The client went away, or sent what this stand-in does not read: the connection ends.
            End Try
        End Using
    End Sub

    ' PRELOGIN: version, no encryption, no instance, no MARS; each option as token, offset and length
    ' (big-endian), then the options' data.
    Private Shared Function PreLoginReply() As Byte()
        Dim tokens As Byte() = {0, 1, 2, 4}
        Dim data As Byte()() = {New Byte() {16, 0, 0, 0, 0, 0}, New Byte() {2}, New Byte() {0}, New Byte() {0}}
        Return Reply(Sub(w)
                         Dim offset = tokens.Length * 5 + 1
                         For i = 0 To tokens.Length - 1
                             w.Write(New Byte() {tokens(i), CByte(offset >> 8), CByte(offset And &HFF), 0, CByte(data(i).Length)})
                             offset += data(i).Length
                         Next
                         w.Write(CByte(&HFF))
                         For Each optionData In data
                             w.Write(optionData)
                         Next
                     End Sub)
    End Function

    ' LOGIN7: the user and password are checked; a good login gets the database, collation and packet
    ' size and LOGINACK, a bad one SQL Server's login-failed error.
    Private Function LogIn(message As Byte(), w As BinaryWriter) As Boolean
        Dim userName = LoginText(message, 40)
        Dim database = LoginText(message, 68)
        ' The password comes with the two halves of each byte swapped, then xor-ed with A5.
        Dim offset As Integer = BitConverter.ToUInt16(message, 44)
        Dim password(BitConverter.ToUInt16(message, 46) * 2 - 1) As Byte
        For i = 0 To password.Length - 1
            Dim b = message(offset + i) Xor &HA5
            password(i) = CByte(((b << 4) Or (b >> 4)) And &HFF)
        Next
        If userName <> mUser OrElse Encoding.Unicode.GetString(password) <> mPassword Then
            WriteError(w, 18456, 14, 1, "Login failed for user '" & userName & "'.")
            WriteDone(w, &HFD, 2, 0)
            Return False
        End If
        If database = "" Then database = "master"
        WriteEnvChange(w, 1, Encoding.Unicode.GetBytes(database), database.Length)
        WriteEnvChange(w, 7, Collation, Collation.Length)
        WriteEnvChange(w, 4, Encoding.Unicode.GetBytes(CStr(PacketSize)), CStr(PacketSize).Length)
        WriteToken(w, &HAD, Sub(t)
                                t.Write(CByte(1))
                                t.Write(New Byte() {&H74, 0, 0, 4})
                                WriteBVarChar(t, "SQL Server stand-in")
                                t.Write(New Byte() {16, 0, 0, 0})
                            End Sub)
        WriteDone(w, &HFD, 0, 0)
        Return True
    End Function

    ' RPC: the procedure's name and its parameters, after the ALL_HEADERS block.
    Private Sub CallProcedure(message As Byte(), w As BinaryWriter)
        Dim pos = BitConverter.ToInt32(message, 0)
        Dim nameLength As Integer = BitConverter.ToUInt16(message, pos)
        Dim name = If(nameLength = &HFFFF, "#" & BitConverter.ToUInt16(message, pos + 2), Encoding.Unicode.GetString(message, pos + 2, nameLength * 2))
        pos += 2 + If(nameLength = &HFFFF, 2, nameLength * 2) + 2
        Dim parameters As New Dictionary(Of String, Object)(StringComparer.OrdinalIgnoreCase)
        Do While pos < message.Length
            Dim parameterName = Encoding.Unicode.GetString(message, pos + 1, message(pos) * 2)
            pos += 1 + message(pos) * 2 + 1
            parameters(parameterName) = ReadValue(message, pos)
        Loop
        If String.Equals(name.Trim("["c, "]"c), "WELTERIX_WT", StringComparison.OrdinalIgnoreCase) Then
            WriteRows(w, parameters)
        Else
            WriteError(w, 2812, 16, 62, "Could not find stored procedure '" & name & "'.")
            WriteDone(w, &HFE, 2, 0)
        End If
    End Sub

    ' A parameter's type and value, for the types that SqlClient sends here: int and nvarchar.
    Private Shared Function ReadValue(message As Byte(), ByRef pos As Integer) As Object
        Select Case message(pos)
            Case &H26
                Dim length = message(pos + 2)
                pos += 3 + length
                Select Case length
                    Case 0 : Return Nothing
                    Case 1 : Return CLng(message(pos - 1))
                    Case 2 : Return CLng(BitConverter.ToInt16(message, pos - 2))
                    Case 4 : Return CLng(BitConverter.ToInt32(message, pos - 4))
                    Case Else : Return BitConverter.ToInt64(message, pos - 8)
                End Select
            Case &HE7
                Dim length As Integer = BitConverter.ToUInt16(message, pos + 8)
                pos += 10
                If length = &HFFFF Then Return Nothing
                pos += length
                Return Encoding.Unicode.GetString(message, pos - length, length)
            Case Else
                Throw New NotSupportedException("parameter type " & message(pos))
        End Select
    End Function

    ' The data file's rows of @YEAR and @MONTH, all of them for @OPTION 'ALL' and those whose STATUS is
    ' SHORT for 'SHORT', in every column but YEAR and MONTH: WT as int, the others as nvarchar.
    Private Sub WriteRows(w As BinaryWriter, parameters As Dictionary(Of String, Object))
        Dim lines = File.ReadAllLines(mDataFile).Where(Function(l) l.Trim() <> "").Select(Function(l) l.Split(","c)).ToList()
        Dim header = lines(0)
        Dim yearAt = Array.IndexOf(header, "YEAR")
        Dim monthAt = Array.IndexOf(header, "MONTH")
        Dim statusAt = Array.IndexOf(header, "STATUS")
        Dim columns = Enumerable.Range(0, header.Length).Where(Function(i) i <> yearAt AndAlso i <> monthAt).ToList()
        Dim rows = lines.Skip(1).Where(Function(f) CInt(f(yearAt)) = CInt(parameters("@YEAR")) AndAlso
                                           CInt(f(monthAt)) = CInt(parameters("@MONTH")) AndAlso
                                           (CStr(parameters("@OPTION")) <> "SHORT" OrElse f(statusAt) = "SHORT")).ToList()
        w.Write(CByte(&H81))
        w.Write(CUShort(columns.Count))
        For Each i In columns
            w.Write(0)
            w.Write(CUShort(1))
            If header(i) = "WT" Then
                w.Write(New Byte() {&H26, 4})
            Else
                w.Write(CByte(&HE7))
                w.Write(CUShort(510))
                w.Write(Collation)
            End If
            WriteBVarChar(w, header(i))
        Next
        For Each fields In rows
            w.Write(CByte(&HD1))
            For Each i In columns
                If header(i) = "WT" Then
                    w.Write(CByte(4))
                    w.Write(CInt(fields(i)))
                Else
                    Dim text = Encoding.Unicode.GetBytes(fields(i))
                    w.Write(CUShort(text.Length))
                    w.Write(text)
                End If
            Next
        Next
        WriteDone(w, &HFE, &H10, rows.Count)
    End Sub

    Private Shared Sub WriteError(w As BinaryWriter, number As Integer, severity As Byte, state As Byte, text As String)
        WriteToken(w, &HAA, Sub(t)
                                t.Write(number)
                                t.Write(state)
                                t.Write(severity)
                                t.Write(CUShort(text.Length))
                                t.Write(Encoding.Unicode.GetBytes(text))
                                WriteBVarChar(t, "localhost")
                                WriteBVarChar(t, "")
                                t.Write(1)
                            End Sub)
    End Sub

    ' ENVCHANGE: the new value, with its length in characters (bytes for the collation), and no old one.
    Private Shared Sub WriteEnvChange(w As BinaryWriter, type As Byte, value As Byte(), length As Integer)
        WriteToken(w, &HE3, Sub(t)
                                t.Write(type)
                                t.Write(CByte(length))
                                t.Write(value)
                                t.Write(CByte(0))
                            End Sub)
    End Sub

    ' DONE, DONEPROC: status, current command and row count.
    Private Shared Sub WriteDone(w As BinaryWriter, token As Byte, status As UShort, rowCount As Long)
        w.Write(token)
        w.Write(status)
        w.Write(CUShort(0))
        w.Write(rowCount)
    End Sub

    ' A token whose content follows its two-byte length.
    Private Shared Sub WriteToken(w As BinaryWriter, token As Byte, writeContent As Action(Of BinaryWriter))
        Dim content = Reply(writeContent)
        w.Write(token)
        w.Write(CUShort(content.Length))
        w.Write(content)
    End Sub

    Private Shared Sub WriteBVarChar(w As BinaryWriter, text As String)
        w.Write(CByte(text.Length))
        w.Write(Encoding.Unicode.GetBytes(text))
    End Sub

    Private Shared Function LoginText(message As Byte(), at As Integer) As String
        Return Encoding.Unicode.GetString(message, BitConverter.ToUInt16(message, at), BitConverter.ToUInt16(message, at + 2) * 2)
    End Function

    Private Shared Function Reply(writeTokens As Action(Of BinaryWriter)) As Byte()
        Using data As New MemoryStream, w As New BinaryWriter(data)
            writeTokens(w)
            w.Flush()
            Return data.ToArray()
        End Using
    End Function

    ' One message: the packets of one type up to the one marked end of message.
    Private Shared Function ReadMessage(stream As Stream, ByRef type As Byte) As Byte()
        Using message As New MemoryStream
            Dim header(7) As Byte
            Do
                ReadExactly(stream, header)
                type = header(0)
                Dim body(header(2) * 256 + header(3) - 9) As Byte
                ReadExactly(stream, body)
                message.Write(body, 0, body.Length)
            Loop Until (header(1) And 1) = 1
            Return message.ToArray()
        End Using
    End Function

    Private Shared Sub ReadExactly(stream As Stream, buffer As Byte())
        Dim done = 0
        Do While done < buffer.Length
            Dim count = stream.Read(buffer, done, buffer.Length - done)
            If count = 0 Then Throw New EndOfStreamException()
            done += count
        Loop
    End Sub

    ' A reply in packets of at most PacketSize bytes, the last one marked end of message.
    Private Shared Sub Send(stream As Stream, data As Byte())
        Dim offset = 0
        Dim packetId = 1
        Do
            Dim count = Math.Min(PacketSize - 8, data.Length - offset)
            Dim last = (offset + count = data.Length)
            Dim length = count + 8
            stream.Write(New Byte() {TabularResult, CByte(If(last, 1, 0)), CByte(length >> 8), CByte(length And &HFF), 0, 0, CByte(packetId And &HFF), 0}, 0, 8)
            stream.Write(data, offset, count)
            offset += count
            packetId += 1
        Loop Until offset = data.Length
    End Sub
End Class
