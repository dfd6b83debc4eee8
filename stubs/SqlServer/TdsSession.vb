' Part of the SQL Server stand-in (see Program.vb): one client connection, with its own MariaDB
' connection. Message and token layouts follow the MS-TDS description (TDS 7.4).
Imports System.IO
Imports System.Net.Sockets
Imports System.Text
Imports MySqlConnector

Friend Class TdsSession
    ' Message types
    Private Const RPC As Byte = &H3
    Private Const TABULAR_RESULT As Byte = &H4
    Private Const ATTENTION As Byte = &H6
    Private Const LOGIN7 As Byte = &H10
    Private Const PRELOGIN As Byte = &H12
    ' Tokens
    Private Const COLMETADATA As Byte = &H81
    Private Const ERROR_TOKEN As Byte = &HAA
    Private Const LOGINACK As Byte = &HAD
    Private Const ROW As Byte = &HD1
    Private Const ENVCHANGE As Byte = &HE3
    Private Const DONE As Byte = &HFD
    Private Const DONEPROC As Byte = &HFE
    Private Const DONEINPROC As Byte = &HFF
    ' Data types
    Private Const INTN As Byte = &H26
    Private Const BITN As Byte = &H68
    Private Const FLTN As Byte = &H6D
    Private Const DATETIMN As Byte = &H6F
    Private Const BIGVARCHR As Byte = &HA7
    Private Const NVARCHAR As Byte = &HE7
    Private Const DONE_MORE As UShort = &H1
    Private Const DONE_ERROR As UShort = &H2
    Private Const DONE_COUNT As UShort = &H10
    Private Const DONE_ATTN As UShort = &H20
    Private Const PACKET_SIZE As Integer = 4096
    ' SQL_Latin1_General_CP1_CI_AS
    Private Shared ReadOnly Collation As Byte() = {&H9, &H4, &HD0, &H0, &H34}
    Private Shared ReadOnly BaseDate As New DateTime(1900, 1, 1)

    Private ReadOnly oClient As TcpClient
    Private ReadOnly oStream As NetworkStream
    Private ReadOnly sMariaHost As String
    Private ReadOnly nMariaPort As Integer
    Private oMaria As MySqlConnection
    Private nPacketId As Byte

    Public Sub New(Client As TcpClient, MariaHost As String, MariaPort As Integer)
        oClient = Client
        oStream = Client.GetStream()
        sMariaHost = MariaHost
        nMariaPort = MariaPort
    End Sub

    Public Sub Run()
        Try
            Do
                Dim nType As Byte
                Dim data As Byte() = ReadMessage(nType)
                If data Is Nothing Then Exit Do
                Select Case nType
                    Case PRELOGIN
                        SendPreLoginResponse()
                    Case LOGIN7
                        If Not Login(data) Then Exit Do
                    Case RPC
                        SendMessage(RunProcedure(data))
                    Case ATTENTION
                        SendMessage(DoneToken(DONE, DONE_ATTN, 0))
                    ' Any other message type, such as a plain SQL batch, gets this error. SQL
                    ' Server would run the batch, so callers here can use only stored-procedure
                    ' commands.
                    Case Else
                        SendMessage(ErrorTokens(DONE, 40000, 16, "Only stored-procedure calls are served.", ""))
                End Select
            Loop
        Catch ex As IOException
            ' The client went away.
        Finally
            oMaria?.Dispose()
            oClient.Dispose()
        End Try
    End Sub

    ''' <summary>
    ''' Joins the packets of one message; Nothing when the client closed the connection.
    ''' </summary>
    Private Function ReadMessage(ByRef nType As Byte) As Byte()
        Dim oMessage As New MemoryStream
        Do
            Dim header As Byte() = ReadBytes(8)
            If header Is Nothing Then Return Nothing
            nType = header(0)
            Dim nLength As Integer = header(2) * 256 + header(3)
            Dim body As Byte() = ReadBytes(nLength - 8)
            If body Is Nothing Then Return Nothing
            oMessage.Write(body, 0, body.Length)
            If (header(1) And &H1) <> 0 Then Return oMessage.ToArray()
        Loop
    End Function

    Private Function ReadBytes(nCount As Integer) As Byte()
        Dim buffer(nCount - 1) As Byte
        Dim nRead As Integer = 0
        While nRead < nCount
            Dim n As Integer = oStream.Read(buffer, nRead, nCount - nRead)
            If n = 0 Then Return Nothing
            nRead += n
        End While
        Return buffer
    End Function

    Private Sub SendMessage(payload As Byte(), Optional nType As Byte = TABULAR_RESULT)
        Dim nOffset As Integer = 0
        Do
            Dim nChunk As Integer = Math.Min(PACKET_SIZE - 8, payload.Length - nOffset)
            Dim bLast As Boolean = nOffset + nChunk >= payload.Length
            Dim nLength As Integer = nChunk + 8
            nPacketId = CByte((nPacketId + 1) Mod 256)
            Dim header As Byte() = {nType, If(bLast, CByte(1), CByte(0)), CByte(nLength >> 8), CByte(nLength And &HFF), 0, 0, nPacketId, 0}
            oStream.Write(header, 0, 8)
            oStream.Write(payload, nOffset, nChunk)
            nOffset += nChunk
            If bLast Then Exit Do
        Loop
    End Sub

    ''' <summary>
    ''' VERSION, ENCRYPTION not supported (so no TLS follows), INSTOPT, THREADID, MARS off.
    ''' </summary>
    Private Sub SendPreLoginResponse()
        Dim options As Byte()() = {New Byte() {15, 0, 7, 208, 0, 0}, New Byte() {2}, New Byte() {0}, New Byte() {}, New Byte() {0}}
        Dim ms As New MemoryStream
        Dim nOffset As Integer = options.Length * 5 + 1
        For i As Integer = 0 To options.Length - 1
            ms.Write({CByte(i), CByte(nOffset >> 8), CByte(nOffset And &HFF), 0, CByte(options(i).Length)}, 0, 5)
            nOffset += options(i).Length
        Next
        ms.WriteByte(&HFF)
        For Each opt As Byte() In options
            ms.Write(opt, 0, opt.Length)
        Next
        SendMessage(ms.ToArray())
    End Sub

    ''' <summary>
    ''' Logs in to MariaDB with what the client sent; MariaDB's refusal comes back as error 18456.
    ''' </summary>
    Private Function Login(data As Byte()) As Boolean
        Dim sUser As String = LoginField(data, 40)
        Dim password As Byte() = LoginBytes(data, 44)
        For i As Integer = 0 To password.Length - 1
            Dim b As Integer = password(i) Xor &HA5
            password(i) = CByte(((b << 4) Or (b >> 4)) And &HFF)
        Next
        Dim sDatabase As String = LoginField(data, 68)

        Dim oBuilder As New MySqlConnectionStringBuilder With {
            .Server = sMariaHost, .Port = CUInt(nMariaPort), .UserID = sUser,
            .Password = Encoding.Unicode.GetString(password), .Database = sDatabase, .Pooling = False}
        Try
            oMaria = New MySqlConnection(oBuilder.ConnectionString)
            oMaria.Open()
        Catch ex As MySqlException
            ' Line number 0: the client misreads other values during login.
            SendMessage(ErrorTokens(DONE, 18456, 14, ex.Message, ""))
            Return False
        End Try

        Dim w As New TokenWriter
        w.WriteByte(ENVCHANGE)
        w.WriteUInt16(CUShort(3 + 2 * sDatabase.Length + 2 * "master".Length))
        w.WriteByte(1)
        w.WriteBVarchar(sDatabase)
        w.WriteBVarchar("master")
        ' The client copies this collation into every string parameter it sends.
        w.WriteByte(ENVCHANGE)
        w.WriteUInt16(8)
        w.WriteByte(7)
        w.WriteByte(5)
        w.Write(Collation)
        w.WriteByte(0)
        Dim sProgram As String = "SqlServer stand-in"
        w.WriteByte(LOGINACK)
        w.WriteUInt16(CUShort(10 + 2 * sProgram.Length))
        w.WriteByte(1)
        w.Write({&H74, 0, 0, 4})
        w.WriteBVarchar(sProgram)
        w.Write({15, 0, 7, 208})
        w.Write(DoneToken(DONE, 0, 0))
        SendMessage(w.ToArray())
        Return True
    End Function

    Private Shared Function LoginBytes(data As Byte(), nField As Integer) As Byte()
        Dim nOffset As Integer = BitConverter.ToUInt16(data, nField)
        Dim nLength As Integer = BitConverter.ToUInt16(data, nField + 2) * 2
        Dim value(nLength - 1) As Byte
        Array.Copy(data, nOffset, value, 0, nLength)
        Return value
    End Function

    Private Shared Function LoginField(data As Byte(), nField As Integer) As String
        Return Encoding.Unicode.GetString(LoginBytes(data, nField))
    End Function

    ''' <summary>
    ''' Reads one RPC request, CALLs the procedure in MariaDB with the values matched to its
    ''' parameters by name, and answers with every result set it yields.
    ''' </summary>
    Private Function RunProcedure(data As Byte()) As Byte()
        Dim r As New TokenReader(data)
        r.Skip(CInt(r.ReadUInt32()) - 4)
        Dim nNameLength As Integer = r.ReadUInt16()
        If nNameLength = &HFFFF Then Return ErrorTokens(DONEPROC, 40000, 16, "Only stored procedures called by name are served.", "")
        Dim sProc As String = r.ReadUnicode(nNameLength)
        r.ReadUInt16()
        Dim sent As New Dictionary(Of String, Object)(StringComparer.OrdinalIgnoreCase)
        Try
            While Not r.AtEnd
                Dim sName As String = r.ReadUnicode(r.ReadByte()).TrimStart("@"c)
                ' The parameter's status byte is read and dropped, so output parameters never get
                ' values back, while SQL Server returns them in RETURNVALUE tokens.
                r.ReadByte()
                sent(sName) = r.ReadValue()
            End While
        Catch ex As NotSupportedException
            Return ErrorTokens(DONEPROC, 40000, 16, ex.Message, sProc)
        End Try

        Dim w As New TokenWriter
        Try
            Dim sParams As List(Of String) = ProcedureParameters(sProc)
            If sParams Is Nothing Then Return ErrorTokens(DONEPROC, 2812, 16, $"Could not find stored procedure '{sProc}'.", sProc)
            If sent.Keys.Any(Function(k) Not sParams.Contains(k, StringComparer.OrdinalIgnoreCase)) Then
                Return ErrorTokens(DONEPROC, 8144, 16, $"Procedure or function '{sProc}' has too many arguments specified.", sProc)
            End If
            Using cmd As New MySqlCommand($"CALL `{sProc.Replace("`", "``")}`({String.Join(", ", sParams.Select(Function(p, i) "@p" & i))})", oMaria)
                ' A parameter the client did not send is bound as NULL. SQL Server instead raises
                ' error 201 when a parameter that has no default is missing.
                For i As Integer = 0 To sParams.Count - 1
                    Dim value As Object = Nothing
                    sent.TryGetValue(sParams(i), value)
                    cmd.Parameters.AddWithValue("@p" & i, If(value, DBNull.Value))
                Next
                Using reader As MySqlDataReader = cmd.ExecuteReader()
                    Do
                        If reader.FieldCount > 0 Then WriteResultSet(w, reader)
                    Loop While reader.NextResult()
                End Using
            End Using
        Catch ex As MySqlException
            ' Every MariaDB failure comes back as number 50000 with MariaDB's own message, not
            ' with the numbers SQL Server would raise.
            w.Write(ErrorTokens(DONEPROC, 50000, 16, ex.Message, sProc))
            Return w.ToArray()
        End Try
        ' No RETURNSTATUS token precedes this DONEPROC, unlike SQL Server, so the client never
        ' receives a procedure's return value.
        w.Write(DoneToken(DONEPROC, 0, 0))
        Return w.ToArray()
    End Function

    ''' <summary>
    ''' The procedure's parameter names in their order; Nothing when there is no such procedure.
    ''' </summary>
    Private Function ProcedureParameters(sProc As String) As List(Of String)
        ' The name is matched whole against routines in the current database. A schema-qualified
        ' name such as dbo.ClientGet, which SQL Server resolves, is reported as not found here.
        Using cmd As New MySqlCommand("SELECT COUNT(*) FROM information_schema.ROUTINES WHERE ROUTINE_SCHEMA = DATABASE() AND ROUTINE_NAME = @name AND ROUTINE_TYPE = 'PROCEDURE'", oMaria)
            cmd.Parameters.AddWithValue("@name", sProc)
            If CLng(cmd.ExecuteScalar()) = 0 Then Return Nothing
        End Using
        Dim sParams As New List(Of String)
        Using cmd As New MySqlCommand("SELECT PARAMETER_NAME FROM information_schema.PARAMETERS WHERE SPECIFIC_SCHEMA = DATABASE() AND SPECIFIC_NAME = @name AND ROUTINE_TYPE = 'PROCEDURE' ORDER BY ORDINAL_POSITION", oMaria)
            cmd.Parameters.AddWithValue("@name", sProc)
            Using reader As MySqlDataReader = cmd.ExecuteReader()
                While reader.Read()
                    sParams.Add(reader.GetString(0))
                End While
            End Using
        End Using
        Return sParams
    End Function

    Private Sub WriteResultSet(w As TokenWriter, reader As MySqlDataReader)
        Dim nColumns As Integer = reader.FieldCount
        Dim types(nColumns - 1) As Byte
        Dim sizes(nColumns - 1) As Integer
        w.WriteByte(COLMETADATA)
        w.WriteUInt16(CUShort(nColumns))
        For i As Integer = 0 To nColumns - 1
            w.WriteUInt32(0)
            w.WriteUInt16(1)
            Select Case Type.GetTypeCode(reader.GetFieldType(i))
                Case TypeCode.Int64, TypeCode.UInt64, TypeCode.UInt32
                    types(i) = INTN : sizes(i) = 8
                Case TypeCode.Int32, TypeCode.Int16, TypeCode.UInt16, TypeCode.SByte, TypeCode.Byte
                    types(i) = INTN : sizes(i) = 4
                Case TypeCode.Boolean
                    types(i) = BITN : sizes(i) = 1
                ' Decimal columns go out as 8-byte floats and reach the client as Double, possibly
                ' losing digits, whereas SQL Server sends them as decimal.
                Case TypeCode.Decimal, TypeCode.Double, TypeCode.Single
                    types(i) = FLTN : sizes(i) = 8
                Case TypeCode.DateTime
                    types(i) = DATETIMN : sizes(i) = 8
                Case Else
                    ' All other column types become nvarchar capped at 8000 bytes, so text longer
                    ' than 4000 UTF-16 units is cut. SQL Server would return nvarchar(max) whole.
                    types(i) = NVARCHAR : sizes(i) = 8000
            End Select
            w.WriteByte(types(i))
            If types(i) = NVARCHAR Then
                w.WriteUInt16(CUShort(sizes(i)))
                w.Write(Collation)
            Else
                w.WriteByte(CByte(sizes(i)))
            End If
            w.WriteBVarchar(reader.GetName(i))
        Next

        Dim nRows As Long = 0
        While reader.Read()
            nRows += 1
            w.WriteByte(ROW)
            For i As Integer = 0 To nColumns - 1
                Dim value As Object = reader.GetValue(i)
                If IsDBNull(value) Then
                    If types(i) = NVARCHAR Then w.WriteUInt16(&HFFFF) Else w.WriteByte(0)
                    Continue For
                End If
                Select Case types(i)
                    Case INTN
                        w.WriteByte(CByte(sizes(i)))
                        If sizes(i) = 8 Then w.Write(BitConverter.GetBytes(Convert.ToInt64(value))) Else w.Write(BitConverter.GetBytes(Convert.ToInt32(value)))
                    Case BITN
                        w.WriteByte(1)
                        w.WriteByte(If(CBool(value), CByte(1), CByte(0)))
                    Case FLTN
                        w.WriteByte(8)
                        w.Write(BitConverter.GetBytes(Convert.ToDouble(value)))
                    Case DATETIMN
                        Dim dt As DateTime = CDate(value)
                        w.WriteByte(8)
                        w.Write(BitConverter.GetBytes(CInt((dt.Date - BaseDate).TotalDays)))
                        w.WriteUInt32(CUInt(Math.Round(dt.TimeOfDay.TotalMilliseconds * 0.3)))
                    Case Else
                        Dim bytes As Byte() = Encoding.Unicode.GetBytes(Convert.ToString(value, Globalization.CultureInfo.InvariantCulture))
                        w.WriteUInt16(CUShort(Math.Min(bytes.Length, sizes(i))))
                        w.Write(bytes.Take(sizes(i)).ToArray())
                End Select
            Next
        End While
        w.Write(DoneToken(DONEINPROC, DONE_MORE Or DONE_COUNT, nRows))
    End Sub

    Private Shared Function DoneToken(nToken As Byte, nStatus As UShort, nRows As Long) As Byte()
        Dim w As New TokenWriter
        w.WriteByte(nToken)
        w.WriteUInt16(nStatus)
        w.WriteUInt16(0)
        w.Write(BitConverter.GetBytes(nRows))
        Return w.ToArray()
    End Function

    ''' <summary>
    ''' An ERROR token followed by a DONE token of the given kind with its error bit set.
    ''' </summary>
    Private Shared Function ErrorTokens(nDone As Byte, nNumber As Integer, nClass As Byte, sMessage As String, sProc As String) As Byte()
        Dim sServer As String = "SqlServer"
        Dim w As New TokenWriter
        w.WriteByte(ERROR_TOKEN)
        w.WriteUInt16(CUShort(14 + 2 * (sMessage.Length + sServer.Length + sProc.Length)))
        w.Write(BitConverter.GetBytes(nNumber))
        w.WriteByte(1)
        w.WriteByte(nClass)
        w.WriteUInt16(CUShort(sMessage.Length))
        w.Write(Encoding.Unicode.GetBytes(sMessage))
        w.WriteBVarchar(sServer)
        w.WriteBVarchar(sProc)
        w.WriteUInt32(0)
        w.Write(DoneToken(nDone, DONE_ERROR, 0))
        Return w.ToArray()
    End Function

    Private Class TokenWriter
        Private ReadOnly ms As New MemoryStream

        Public Sub WriteByte(value As Byte)
            ms.WriteByte(value)
        End Sub

        Public Sub Write(bytes As Byte())
            ms.Write(bytes, 0, bytes.Length)
        End Sub

        Public Sub WriteUInt16(value As UShort)
            Write(BitConverter.GetBytes(value))
        End Sub

        Public Sub WriteUInt32(value As UInteger)
            Write(BitConverter.GetBytes(value))
        End Sub

        Public Sub WriteBVarchar(value As String)
            WriteByte(CByte(value.Length))
            Write(Encoding.Unicode.GetBytes(value))
        End Sub

        Public Function ToArray() As Byte()
            Return ms.ToArray()
        End Function
    End Class

    Private Class TokenReader
        Private ReadOnly data As Byte()
        Private nPos As Integer

        Public Sub New(Message As Byte())
            data = Message
        End Sub

        Public ReadOnly Property AtEnd As Boolean
            Get
                Return nPos >= data.Length
            End Get
        End Property

        Public Sub Skip(nCount As Integer)
            nPos += nCount
        End Sub

        Public Function ReadByte() As Byte
            nPos += 1
            Return data(nPos - 1)
        End Function

        Public Function ReadUInt16() As UShort
            nPos += 2
            Return BitConverter.ToUInt16(data, nPos - 2)
        End Function

        Public Function ReadUInt32() As UInteger
            nPos += 4
            Return BitConverter.ToUInt32(data, nPos - 4)
        End Function

        Public Function ReadBytes(nCount As Integer) As Byte()
            Dim value(nCount - 1) As Byte
            Array.Copy(data, nPos, value, 0, nCount)
            nPos += nCount
            Return value
        End Function

        Public Function ReadUnicode(nChars As Integer) As String
            Return Encoding.Unicode.GetString(ReadBytes(nChars * 2))
        End Function

        ''' <summary>
        ''' A parameter's TYPE_INFO and value; Nothing for NULL.
        ''' </summary>
        Public Function ReadValue() As Object
            Dim nType As Byte = ReadByte()
            Select Case nType
                ' Only these integer, bit, float and datetime types plus the two string types are
                ' read. Decimal, GUID, date, datetime2 or binary parameters, which SQL Server
                ' accepts, end in the NotSupportedException below.
                Case INTN, BITN, FLTN, DATETIMN
                    ReadByte()
                    Dim bytes As Byte() = ReadBytes(ReadByte())
                    If bytes.Length = 0 Then Return Nothing
                    Select Case nType
                        Case BITN
                            Return bytes(0) <> 0
                        Case FLTN
                            Return If(bytes.Length = 4, CDbl(BitConverter.ToSingle(bytes, 0)), BitConverter.ToDouble(bytes, 0))
                        Case DATETIMN
                            If bytes.Length = 4 Then Return BaseDate.AddDays(BitConverter.ToUInt16(bytes, 0)).AddMinutes(BitConverter.ToUInt16(bytes, 2))
                            Return BaseDate.AddDays(BitConverter.ToInt32(bytes, 0)).AddMilliseconds(Math.Round(BitConverter.ToUInt32(bytes, 4) / 0.3))
                        Case Else
                            Select Case bytes.Length
                                Case 1 : Return CLng(bytes(0))
                                Case 2 : Return CLng(BitConverter.ToInt16(bytes, 0))
                                Case 4 : Return CLng(BitConverter.ToInt32(bytes, 0))
                                Case Else : Return BitConverter.ToInt64(bytes, 0)
                            End Select
                    End Select
                Case NVARCHAR, BIGVARCHR
                    Dim nMax As Integer = ReadUInt16()
                    ReadBytes(5)
                    Dim bytes As Byte()
                    If nMax = &HFFFF Then
                        ' PLP: total length, then chunks until a zero-length one.
                        Dim nTotal As ULong = BitConverter.ToUInt64(ReadBytes(8), 0)
                        If nTotal = ULong.MaxValue Then Return Nothing
                        Dim ms As New MemoryStream
                        Do
                            Dim nChunk As Integer = CInt(ReadUInt32())
                            If nChunk = 0 Then Exit Do
                            ms.Write(ReadBytes(nChunk), 0, nChunk)
                        Loop
                        bytes = ms.ToArray()
                    Else
                        Dim nLength As Integer = ReadUInt16()
                        If nLength = &HFFFF Then Return Nothing
                        bytes = ReadBytes(nLength)
                    End If
                    Return If(nType = NVARCHAR, Encoding.Unicode.GetString(bytes), Encoding.Latin1.GetString(bytes))
                Case Else
                    Throw New NotSupportedException($"Parameter type 0x{nType:X2} is not served.")
            End Select
        End Function
    End Class
End Class
