''' <summary>
''' STAND-IN for Microsoft SQL Server, which cannot be had on these machines. It is not part of
''' RaldeVio: runs and tests start it so that the program's own SqlClient code has a server to talk
''' to. It listens on 127.0.0.1 and speaks the part of TDS that Mono's SqlClient uses: PRELOGIN
''' (encryption not supported), LOGIN7 with a SQL login (always accepted), SQL batches, and RPC
''' calls of sp_executesql with their parameters. Every statement goes to SQLite through
''' Mono.Data.Sqlite; only the T-SQL that RaldeVio and its schema use and SQLite lacks is
''' translated: EXEC of a stored procedure, CREATE PROCEDURE, the dbo. prefix, IsNull and
''' GetUTCDate. Every database name is served from the one SQLite file.
''' Usage: mono SqlServerStandIn.exe port file.sqlite script.sql [script.sql ...]
''' The file is made anew at start, and each script is run in it, split on GO lines.
''' </summary>
Module SqlServerStandIn

    Private Const PACKET_SIZE As Integer = 4096
    Private Const DONE_MORE As Integer = &H1
    Private Const DONE_ERROR As Integer = &H2
    Private Const DONE_COUNT As Integer = &H10
    ' SQL_Latin1_General_CP1_CI_AS
    Private ReadOnly abCollation() As Byte = {&H9, &H4, &HD0, &H0, &H34}

    Private oDatabase As SqliteConnection
    Private ReadOnly oDatabaseLock As New Object
    Private ReadOnly dictProcedures As New Dictionary(Of String, StoredProcedure)(StringComparer.OrdinalIgnoreCase)

    Private Class StoredProcedure
        Public ParameterNames As New List(Of String)
        Public Body As String
    End Class

    ''' <summary>
    ''' A table when Columns is set; otherwise only RowCount, the rows affected (-1 for none).
    ''' </summary>
    Private Class StatementResult
        Public Columns As List(Of String)
        Public ColumnTypes As List(Of Type)
        Public Rows As New List(Of Object())
        Public RowCount As Integer = -1
    End Class

    Sub Main(ByVal args() As String)
        Dim nPort As Integer = If(args.Length > 0, CInt(args(0)), 1433)
        Dim szFile As String = If(args.Length > 1, args(1), "RaldeVio.sqlite")

        If File.Exists(szFile) Then File.Delete(szFile)
        oDatabase = New SqliteConnection("Data Source=" & szFile)
        oDatabase.Open()
        For i As Integer = 2 To args.Length - 1
            For Each szBatch As String In Regex.Split(File.ReadAllText(args(i)), "^\s*GO\s*$", RegexOptions.Multiline Or RegexOptions.IgnoreCase)
                If szBatch.Trim() <> "" Then Execute(szBatch, New Dictionary(Of String, Object))
            Next
        Next

        Dim oListener As New TcpListener(IPAddress.Loopback, nPort)
        oListener.Start()
        Console.WriteLine("SQL Server stand-in listening on 127.0.0.1:{0}, SQLite file {1}", nPort, szFile)
        Do
            Dim oClient As TcpClient = oListener.AcceptTcpClient()
            Dim oThread As New Threading.Thread(Sub() Serve(oClient))
            oThread.IsBackground = True
            oThread.Start()
        Loop
    End Sub

    Private Sub Serve(ByVal oClient As TcpClient)
        Try
            Using oClient
                Dim oStream As NetworkStream = oClient.GetStream()
                Do
                    Dim nType As Byte
                    Dim abMessage() As Byte = ReadMessage(oStream, nType)
                    If abMessage Is Nothing Then Exit Do
                    Select Case nType
                        Case &H12 : Send(oStream, PreLoginResponse())
                        Case &H10 : Send(oStream, LoginResponse(abMessage))
                        Case &H1 : Send(oStream, BatchResponse(abMessage))
                        Case &H3 : Send(oStream, RpcResponse(abMessage))
                        Case &H6
                            ' Attention: acknowledge it with DONE_ATTN.
                            Dim oWriter As New BinaryWriter(New MemoryStream)
                            WriteDone(oWriter, &HFD, &H20, 0)
                            Send(oStream, CType(oWriter.BaseStream, MemoryStream).ToArray())
                    End Select
                Loop
            End Using
        Catch ex As Exception
            Console.WriteLine("connection ended: " & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Joins the packets of one message; Nothing when the client has gone.
    ''' </summary>
    Private Function ReadMessage(ByVal oStream As Stream, ByRef nType As Byte) As Byte()
        Dim oMessage As New MemoryStream
        Dim abHeader(7) As Byte
        Do
            If Not ReadExactly(oStream, abHeader, 8) Then Return Nothing
            nType = abHeader(0)
            Dim nLength As Integer = CInt(abHeader(2)) * 256 + abHeader(3) - 8
            Dim abData(nLength - 1) As Byte
            If Not ReadExactly(oStream, abData, nLength) Then Return Nothing
            oMessage.Write(abData, 0, nLength)
            If (abHeader(1) And 1) = 1 Then Return oMessage.ToArray()
        Loop
    End Function

    Private Function ReadExactly(ByVal oStream As Stream, ByVal abBuffer() As Byte, ByVal nCount As Integer) As Boolean
        Dim nRead As Integer = 0
        While nRead < nCount
            Dim n As Integer = oStream.Read(abBuffer, nRead, nCount - nRead)
            If n = 0 Then Return False
            nRead += n
        End While
        Return True
    End Function

    ''' <summary>
    ''' Sends a reply as tabular-result packets of at most PACKET_SIZE bytes.
    ''' </summary>
    Private Sub Send(ByVal oStream As Stream, ByVal abMessage() As Byte)
        Dim nOffset As Integer = 0
        Dim nPacket As Integer = 1
        Do
            Dim nChunk As Integer = Math.Min(PACKET_SIZE - 8, abMessage.Length - nOffset)
            Dim bLast As Boolean = (nOffset + nChunk = abMessage.Length)
            Dim abHeader() As Byte = {4, CByte(If(bLast, 1, 0)), CByte((nChunk + 8) >> 8), CByte((nChunk + 8) And 255), 0, 0, CByte(nPacket And 255), 0}
            oStream.Write(abHeader, 0, 8)
            oStream.Write(abMessage, nOffset, nChunk)
            nOffset += nChunk
            nPacket += 1
            If bLast Then Exit Do
        Loop
    End Sub

    Private Function PreLoginResponse() As Byte()
        ' Options in token order: VERSION, ENCRYPTION (2 = not supported), INSTOPT, THREADID, MARS.
        Dim abOptions()() As Byte = {New Byte() {15, 0, 7, 208, 0, 0}, New Byte() {2}, New Byte() {0}, New Byte() {0, 0, 0, 0}, New Byte() {0}}
        Dim oMessage As New MemoryStream
        Dim nOffset As Integer = abOptions.Length * 5 + 1
        For i As Integer = 0 To abOptions.Length - 1
            oMessage.Write(New Byte() {CByte(i), CByte(nOffset >> 8), CByte(nOffset And 255), 0, CByte(abOptions(i).Length)}, 0, 5)
            nOffset += abOptions(i).Length
        Next
        oMessage.WriteByte(&HFF)
        For Each abOption As Byte() In abOptions
            oMessage.Write(abOption, 0, abOption.Length)
        Next
        Return oMessage.ToArray()
    End Function

    Private Function LoginResponse(ByVal abLogin() As Byte) As Byte()
        Dim szDatabase As String = "master"
        Dim nLength As Integer = BitConverter.ToUInt16(abLogin, 70)
        ' The database named in the login is echoed back as the current one even if no such
        ' database exists. SQL Server would refuse such a login.
        If nLength > 0 Then szDatabase = Encoding.Unicode.GetString(abLogin, BitConverter.ToUInt16(abLogin, 68), nLength * 2)

        Dim oWriter As New BinaryWriter(New MemoryStream)
        ' LOGINACK: T-SQL interface, TDS 7.4, program name and version.
        WriteToken(oWriter, &HAD, Sub(w)
                                      w.Write(New Byte() {1, &H74, 0, 0, 4})
                                      WriteBVarchar(w, "Microsoft SQL Server")
                                      w.Write(New Byte() {15, 0, 7, 208})
                                  End Sub)
        ' ENVCHANGE: database, collation, packet size.
        WriteToken(oWriter, &HE3, Sub(w)
                                      w.Write(CByte(1))
                                      WriteBVarchar(w, szDatabase)
                                      WriteBVarchar(w, "master")
                                  End Sub)
        WriteToken(oWriter, &HE3, Sub(w)
                                      w.Write(New Byte() {7, 5})
                                      w.Write(abCollation)
                                      w.Write(CByte(0))
                                  End Sub)
        WriteToken(oWriter, &HE3, Sub(w)
                                      w.Write(CByte(4))
                                      WriteBVarchar(w, CStr(PACKET_SIZE))
                                      WriteBVarchar(w, CStr(PACKET_SIZE))
                                  End Sub)
        WriteDone(oWriter, &HFD, 0, 0)
        Return CType(oWriter.BaseStream, MemoryStream).ToArray()
    End Function

    Private Function BatchResponse(ByVal abBatch() As Byte) As Byte()
        ' The text follows ALL_HEADERS, whose first four bytes give its length.
        Dim nStart As Integer = BitConverter.ToInt32(abBatch, 0)
        Return Respond(Encoding.Unicode.GetString(abBatch, nStart, abBatch.Length - nStart), New Dictionary(Of String, Object)(StringComparer.OrdinalIgnoreCase), False)
    End Function

    ''' <summary>
    ''' sp_executesql: the first value is the statement, the second declares the parameters, and
    ''' the rest are the parameters by name.
    ''' </summary>
    Private Function RpcResponse(ByVal abRpc() As Byte) As Byte()
        Dim lstValues As New List(Of KeyValuePair(Of String, Object))
        Try
            Dim p As Integer = BitConverter.ToInt32(abRpc, 0)
            Dim nNameLength As Integer = BitConverter.ToUInt16(abRpc, p)
            Dim szProcedure As String
            p += 2
            If nNameLength = &HFFFF Then
                szProcedure = If(BitConverter.ToUInt16(abRpc, p) = 10, "sp_executesql", "procedure id " & BitConverter.ToUInt16(abRpc, p))
                p += 2
            Else
                szProcedure = Encoding.Unicode.GetString(abRpc, p, nNameLength * 2)
                p += nNameLength * 2
            End If
            If Not szProcedure.Equals("sp_executesql", StringComparison.OrdinalIgnoreCase) Then
                Throw New NotSupportedException("The stand-in serves sp_executesql only, not " & szProcedure & ".")
            End If
            p += 2
            While p < abRpc.Length
                Dim nLength As Integer = abRpc(p)
                Dim szName As String = Encoding.Unicode.GetString(abRpc, p + 1, nLength * 2)
                p += 1 + nLength * 2 + 1
                lstValues.Add(New KeyValuePair(Of String, Object)(szName, ReadParameterValue(abRpc, p)))
            End While
        Catch ex As Exception
            Return ErrorResponse(ex.Message, True)
        End Try

        Dim dictParameters As New Dictionary(Of String, Object)(StringComparer.OrdinalIgnoreCase)
        ' The declaration string in the second value is skipped, so values keep the types they
        ' arrived with. SQL Server converts each value to its declared type and rejects undeclared
        ' parameters.
        For i As Integer = 2 To lstValues.Count - 1
            dictParameters(lstValues(i).Key) = lstValues(i).Value
        Next
        Return Respond(CStr(lstValues(0).Value), dictParameters, True)
    End Function

    ''' <summary>
    ''' Reads one parameter's TYPE_INFO and value at p, and moves p past them.
    ''' </summary>
    Private Function ReadParameterValue(ByVal ab() As Byte, ByRef p As Integer) As Object
        Dim nType As Byte = ab(p)
        p += 1
        Select Case nType
            Case &HE7, &HEF, &HA7, &HAF
                ' NVARCHAR, NCHAR, VARCHAR, CHAR: maximum length and collation.
                Dim nMaxLength As Integer = BitConverter.ToUInt16(ab, p)
                p += 2 + 5
                Dim oValue As New MemoryStream
                If nMaxLength = &HFFFF Then
                    ' PLP: total length, then chunks until a zero-length one.
                    Dim bNull As Boolean = (BitConverter.ToUInt64(ab, p) = UInt64.MaxValue)
                    p += 8
                    If bNull Then Return DBNull.Value
                    Do
                        Dim nChunk As Integer = BitConverter.ToInt32(ab, p)
                        p += 4
                        If nChunk = 0 Then Exit Do
                        oValue.Write(ab, p, nChunk)
                        p += nChunk
                    Loop
                Else
                    Dim nLength As Integer = BitConverter.ToUInt16(ab, p)
                    p += 2
                    If nLength = &HFFFF Then Return DBNull.Value
                    oValue.Write(ab, p, nLength)
                    p += nLength
                End If
                If nType = &HE7 OrElse nType = &HEF Then Return Encoding.Unicode.GetString(oValue.ToArray())
                Return Encoding.GetEncoding(1252).GetString(oValue.ToArray())
            Case &H26, &H68, &H6D
                ' INTN, BITN, FLTN: maximum length, then the value's length and bytes.
                Dim nLength As Integer = ab(p + 1)
                p += 2 + nLength
                Select Case nLength
                    Case 0 : Return DBNull.Value
                    Case 1 : Return CLng(ab(p - 1))
                    Case 2 : Return CLng(BitConverter.ToInt16(ab, p - 2))
                    Case 4
                        If nType = &H6D Then Return CDbl(BitConverter.ToSingle(ab, p - 4))
                        Return CLng(BitConverter.ToInt32(ab, p - 4))
                    Case Else
                        If nType = &H6D Then Return BitConverter.ToDouble(ab, p - 8)
                        Return BitConverter.ToInt64(ab, p - 8)
                End Select
            Case Else
                ' A parameter of any other type, such as datetime, decimal or varbinary, ends the
                ' call with an error in this stub. SQL Server accepts these types.
                Throw New NotSupportedException(String.Format("Parameter type 0x{0:X2} is not served by the stand-in.", nType))
        End Select
    End Function

    ''' <summary>
    ''' Runs the statement and writes each result with its DONE; an RPC's results end in
    ''' DONEINPROC, RETURNSTATUS and DONEPROC as SQL Server sends them.
    ''' </summary>
    Private Function Respond(ByVal szSql As String, ByVal dictParameters As Dictionary(Of String, Object), ByVal bRpc As Boolean) As Byte()
        Dim lstResults As List(Of StatementResult)
        Try
            lstResults = Execute(szSql, dictParameters)
        Catch ex As Exception
            Return ErrorResponse(ex.Message, bRpc)
        End Try

        Dim oWriter As New BinaryWriter(New MemoryStream)
        For i As Integer = 0 To lstResults.Count - 1
            WriteResult(oWriter, lstResults(i))
            WriteDone(oWriter, If(bRpc, &HFF, &HFD), If(lstResults(i).RowCount >= 0, DONE_COUNT, 0) Or If(bRpc OrElse i < lstResults.Count - 1, DONE_MORE, 0), lstResults(i).RowCount)
        Next
        If bRpc Then
            oWriter.Write(CByte(&H79))
            oWriter.Write(0)
            WriteDone(oWriter, &HFE, 0, 0)
        ElseIf lstResults.Count = 0 Then
            WriteDone(oWriter, &HFD, 0, 0)
        End If
        Return CType(oWriter.BaseStream, MemoryStream).ToArray()
    End Function

    ''' <summary>
    ''' An ERROR token of severity 16 with the engine's message, so that SqlClient raises
    ''' SqlException.
    ''' </summary>
    Private Function ErrorResponse(ByVal szMessage As String, ByVal bRpc As Boolean) As Byte()
        Console.WriteLine("error: " & szMessage)
        Dim oWriter As New BinaryWriter(New MemoryStream)
        WriteToken(oWriter, &HAA, Sub(w)
                                      ' Every failure is reported as error number 50000, severity
                                      ' 16, with SQLite's message text. SQL Server gives each
                                      ' error its own number and wording, so code that tests
                                      ' SqlException.Number sees 50000 here.
                                      w.Write(50000)
                                      w.Write(New Byte() {1, 16})
                                      w.Write(CUShort(szMessage.Length))
                                      w.Write(Encoding.Unicode.GetBytes(szMessage))
                                      WriteBVarchar(w, "RaldeVio-StandIn")
                                      WriteBVarchar(w, "")
                                      w.Write(1)
                                  End Sub)
        WriteDone(oWriter, If(bRpc, &HFE, &HFD), DONE_ERROR, 0)
        Return CType(oWriter.BaseStream, MemoryStream).ToArray()
    End Function

    Private Sub WriteResult(ByVal w As BinaryWriter, ByVal oResult As StatementResult)
        If oResult.Columns Is Nothing Then Exit Sub

        ' COLMETADATA: user type, flags (nullable), TYPE_INFO, name.
        w.Write(CByte(&H81))
        w.Write(CUShort(oResult.Columns.Count))
        For c As Integer = 0 To oResult.Columns.Count - 1
            w.Write(0)
            w.Write(CUShort(1))
            ' Column types come from the values, not from a schema. Every integer goes out as an
            ' 8-byte INTN, decimals as float, and all-NULL or empty columns as nvarchar(max). SQL
            ' Server sends each column's declared type.
            Select Case TdsType(oResult.ColumnTypes(c))
                Case &HE7
                    w.Write(CByte(&HE7))
                    w.Write(CUShort(&HFFFF))
                    w.Write(abCollation)
                Case Else
                    w.Write(New Byte() {TdsType(oResult.ColumnTypes(c)), CByte(If(oResult.ColumnTypes(c) Is GetType(Boolean), 1, 8))})
            End Select
            WriteBVarchar(w, oResult.Columns(c))
        Next

        For Each aoRow As Object() In oResult.Rows
            w.Write(CByte(&HD1))
            For c As Integer = 0 To aoRow.Length - 1
                Dim oValue As Object = aoRow(c)
                Select Case TdsType(oResult.ColumnTypes(c))
                    Case &HE7
                        ' nvarchar(max) as PLP: total length, one chunk, terminator.
                        If IsDBNull(oValue) Then
                            w.Write(UInt64.MaxValue)
                        Else
                            Dim abText() As Byte = Encoding.Unicode.GetBytes(Convert.ToString(oValue, Globalization.CultureInfo.InvariantCulture))
                            w.Write(CULng(abText.Length))
                            If abText.Length > 0 Then
                                w.Write(abText.Length)
                                w.Write(abText)
                            End If
                            w.Write(0)
                        End If
                    Case Else
                        If IsDBNull(oValue) Then
                            w.Write(CByte(0))
                        ElseIf oResult.ColumnTypes(c) Is GetType(Boolean) Then
                            w.Write(New Byte() {1, CByte(If(CBool(oValue), 1, 0))})
                        ElseIf oResult.ColumnTypes(c) Is GetType(Date) Then
                            ' DATETIME: days since 1900-01-01 and three-hundredths of a second.
                            Dim dtValue As Date = CDate(oValue)
                            w.Write(CByte(8))
                            w.Write(CInt((dtValue.Date - New Date(1900, 1, 1)).TotalDays))
                            w.Write(CUInt(Math.Round(dtValue.TimeOfDay.TotalMilliseconds * 0.3)))
                        ElseIf TdsType(oResult.ColumnTypes(c)) = &H6D Then
                            w.Write(CByte(8))
                            w.Write(Convert.ToDouble(oValue))
                        Else
                            w.Write(CByte(8))
                            w.Write(Convert.ToInt64(oValue))
                        End If
                End Select
            Next
        Next
    End Sub

    ''' <summary>
    ''' BITN, INTN, FLTN, DATETIMN, or NVARCHAR for anything else.
    ''' </summary>
    Private Function TdsType(ByVal oType As Type) As Byte
        Select Case Type.GetTypeCode(oType)
            Case TypeCode.Boolean : Return &H68
            Case TypeCode.Byte, TypeCode.Int16, TypeCode.Int32, TypeCode.Int64 : Return &H26
            Case TypeCode.Single, TypeCode.Double, TypeCode.Decimal : Return &H6D
            Case TypeCode.DateTime : Return &H6F
            Case Else : Return &HE7
        End Select
    End Function

    Private Sub WriteToken(ByVal w As BinaryWriter, ByVal nToken As Byte, ByVal WriteBody As Action(Of BinaryWriter))
        Dim oBody As New BinaryWriter(New MemoryStream)
        WriteBody(oBody)
        Dim abBody() As Byte = CType(oBody.BaseStream, MemoryStream).ToArray()
        w.Write(nToken)
        w.Write(CUShort(abBody.Length))
        w.Write(abBody)
    End Sub

    Private Sub WriteDone(ByVal w As BinaryWriter, ByVal nToken As Byte, ByVal nStatus As Integer, ByVal nRowCount As Integer)
        w.Write(nToken)
        w.Write(CUShort(nStatus))
        w.Write(CUShort(0))
        w.Write(CULng(Math.Max(nRowCount, 0)))
    End Sub

    Private Sub WriteBVarchar(ByVal w As BinaryWriter, ByVal szText As String)
        w.Write(CByte(szText.Length))
        w.Write(Encoding.Unicode.GetBytes(szText))
    End Sub

    ''' <summary>
    ''' Translates the T-SQL that SQLite lacks, keeps CREATE PROCEDURE and runs EXEC itself, and
    ''' hands the rest to SQLite.
    ''' </summary>
    Private Function Execute(ByVal szSql As String, ByVal dictParameters As Dictionary(Of String, Object)) As List(Of StatementResult)
        ' Whole-line comments go first, so that a comment before CREATE PROCEDURE or EXEC is no bar.
        szSql = Regex.Replace(szSql, "^\s*--.*$", "", RegexOptions.Multiline)
        szSql = Regex.Replace(szSql, "\bdbo\.", "", RegexOptions.IgnoreCase)
        szSql = Regex.Replace(szSql, "\bIsNull\s*\(", "ifnull(", RegexOptions.IgnoreCase)
        ' The value is SQLite text, so a selected GetUTCDate() reaches the client as a string. In
        ' SQL Server it would be a datetime. These replacements are textual and also change
        ' matching words inside string literals.
        szSql = Regex.Replace(szSql, "\bGetUTCDate\s*\(\s*\)", "strftime('%Y-%m-%d %H:%M:%f', 'now')", RegexOptions.IgnoreCase)

        ' Every client shares the one SQLite connection under this lock, so there are no separate
        ' sessions. One client's transaction, temporary tables or settings are seen by all the
        ' others, unlike SQL Server's per-connection sessions.
        SyncLock oDatabaseLock
            Dim m As Match = Regex.Match(szSql, "^\s*CREATE\s+PROC(?:EDURE)?\s+(?<name>[\w\[\]]+)(?<parameters>.*?)\bAS\b(?<body>.*)$", RegexOptions.IgnoreCase Or RegexOptions.Singleline)
            If m.Success Then
                Dim oProcedure As New StoredProcedure With {.Body = m.Groups("body").Value}
                For Each oName As Match In Regex.Matches(m.Groups("parameters").Value, "@\w+")
                    oProcedure.ParameterNames.Add(oName.Value)
                Next
                ' A procedure of the same name is silently replaced. SQL Server raises an error
                ' when the object already exists.
                dictProcedures(m.Groups("name").Value.Trim("["c, "]"c)) = oProcedure
                Return New List(Of StatementResult)
            End If

            m = Regex.Match(szSql, "^\s*EXEC(?:UTE)?\s+(?<name>[\w\[\]]+)(?<arguments>.*)$", RegexOptions.IgnoreCase Or RegexOptions.Singleline)
            If m.Success Then
                Dim szName As String = m.Groups("name").Value.Trim("["c, "]"c)
                Dim oProcedure As StoredProcedure = Nothing
                If Not dictProcedures.TryGetValue(szName, oProcedure) Then
                    Throw New ArgumentException(String.Format("Could not find stored procedure '{0}'.", szName))
                End If
                Dim dictArguments As New Dictionary(Of String, Object)(StringComparer.OrdinalIgnoreCase)
                ' Arguments are bound by position and must be literals. A written name such as @p
                ' = is not used for binding, and variables are not recognised. Every declared
                ' parameter must be supplied, even one with a default. SQL Server binds named
                ' arguments by name and uses defaults for omitted ones.
                For Each oArgument As Match In Regex.Matches(m.Groups("arguments").Value, "N?'(?<text>(?:[^']|'')*)'|(?<number>[-+]?\d+(?:\.\d+)?)|(?<null>\bNULL\b)", RegexOptions.IgnoreCase)
                    If dictArguments.Count = oProcedure.ParameterNames.Count Then
                        Throw New ArgumentException(String.Format("Procedure or function {0} has too many arguments specified.", szName))
                    End If
                    dictArguments(oProcedure.ParameterNames(dictArguments.Count)) = If(oArgument.Groups("text").Success, oArgument.Groups("text").Value.Replace("''", "'"), If(oArgument.Groups("number").Success, CObj(Val(oArgument.Groups("number").Value)), DBNull.Value))
                Next
                If dictArguments.Count < oProcedure.ParameterNames.Count Then
                    Throw New ArgumentException(String.Format("Procedure or function '{0}' expects parameter '{1}', which was not supplied.", szName, oProcedure.ParameterNames(dictArguments.Count)))
                End If
                Return RunInSqlite(oProcedure.Body, dictArguments)
            End If

            Return RunInSqlite(szSql, dictParameters)
        End SyncLock
    End Function

    Private Function RunInSqlite(ByVal szSql As String, ByVal dictParameters As Dictionary(Of String, Object)) As List(Of StatementResult)
        Dim lstResults As New List(Of StatementResult)
        Using oCommand As New SqliteCommand(szSql, oDatabase)
            For Each kvParameter As KeyValuePair(Of String, Object) In dictParameters
                oCommand.Parameters.AddWithValue(kvParameter.Key, kvParameter.Value)
            Next
            Using oReader As SqliteDataReader = oCommand.ExecuteReader()
                Do
                    If oReader.FieldCount > 0 Then
                        Dim oResult As New StatementResult With {.Columns = New List(Of String), .ColumnTypes = New List(Of Type)}
                        While oReader.Read()
                            Dim aoRow(oReader.FieldCount - 1) As Object
                            oReader.GetValues(aoRow)
                            oResult.Rows.Add(aoRow)
                        End While
                        ' A column's type is that of its first value that is not NULL.
                        For c As Integer = 0 To oReader.FieldCount - 1
                            oResult.Columns.Add(oReader.GetName(c))
                            oResult.ColumnTypes.Add(GetType(String))
                            For Each aoRow As Object() In oResult.Rows
                                If Not IsDBNull(aoRow(c)) Then
                                    oResult.ColumnTypes(c) = aoRow(c).GetType()
                                    Exit For
                                End If
                            Next
                        Next
                        oResult.RowCount = oResult.Rows.Count
                        lstResults.Add(oResult)
                    End If
                Loop While oReader.NextResult()
                If lstResults.Count = 0 AndAlso oReader.RecordsAffected >= 0 Then
                    lstResults.Add(New StatementResult With {.RowCount = oReader.RecordsAffected})
                End If
            End Using
        End Using
        Return lstResults
    End Function

End Module
