' Part of the stand-in for Microsoft SQL Server (see Program.vb): one client connection, with its
' own MariaDB session.
Imports System.IO
Imports System.Net.Sockets
Imports System.Text
Imports System.Text.RegularExpressions
Imports MySqlConnector

Public Class Session
    Private ReadOnly client As TcpClient
    Private ReadOnly channel As TdsChannel
    Private ReadOnly mariadb As String
    Private db As MySqlConnection

    Private Class RpcParameter
        Public Name As String
        Public Output As Boolean
        Public Value As Object
    End Class

    Public Sub New(ByVal c As TcpClient, ByVal mariadbConnection As String)
        client = c
        channel = New TdsChannel(c.GetStream())
        mariadb = mariadbConnection
    End Sub

    Public Sub Run()
        Try
            Dim type As Byte
            Dim payload() As Byte = channel.Receive(type)
            If payload Is Nothing OrElse type <> TdsChannel.PreLogin Then Return
            channel.Send(TdsChannel.Reply, PreLoginReply())
            payload = channel.Receive(type)
            If payload Is Nothing OrElse type <> TdsChannel.Login7 OrElse Not Login(payload) Then Return
            Do
                payload = channel.Receive(type)
                If payload Is Nothing Then Exit Do
                Dim w As New TdsWriter
                Select Case type
                    Case TdsChannel.SqlBatch : Batch(payload, w)
                    Case TdsChannel.Rpc : RemoteCall(payload, w)
                    ' SQL Server cancels the running request on an attention. Here each request
                    ' has already finished before the next message is read, so only the
                    ' acknowledging done token is sent.
                    Case TdsChannel.Attention : w.DoneToken(TdsWriter.Done, TdsWriter.DoneAttention, 0)
                    Case Else
                        ' Message types that SQL Server carries out, such as the
                        ' transaction-manager requests SqlClient uses to begin and commit a
                        ' transaction, get only this error.
                        w.Error(50000, 16, "Message type " & type & " is not taken by this stand-in")
                        w.DoneToken(TdsWriter.Done, TdsWriter.DoneError, 0)
                End Select
                channel.Send(TdsChannel.Reply, w.ToArray())
            Loop
        Catch ex As IOException
        Catch ex As SocketException
        Finally
            If db IsNot Nothing Then db.Dispose()
            client.Close()
        End Try
    End Sub

    ''' <summary>VERSION, ENCRYPTION (not supported, so nothing is encrypted), INSTOPT and MARS.</summary>
    Private Shared Function PreLoginReply() As Byte()
        Dim w As New TdsWriter
        Dim offset As Integer = 21
        For Each opt As Byte() In {New Byte() {0, 6}, New Byte() {1, 1}, New Byte() {2, 1}, New Byte() {4, 1}}
            w.Bytes(opt(0), CByte(offset >> 8), CByte(offset And &HFF), 0, opt(1))
            offset += opt(1)
        Next
        w.Bytes(&HFF, 13, 0, 0, 0, 0, 0, 2, 0, 0)
        Return w.ToArray()
    End Function

    ''' <summary>Opens MariaDB with the login's user, password and database; a refusal is sent
    ''' back as SQL Server's login failure.</summary>
    Private Function Login(ByVal payload() As Byte) As Boolean
        Dim r As New TdsReader(payload)
        Dim field = Function(at As Integer) As Byte()
                        r.Position = at
                        Dim offset As Integer = r.Word()
                        Dim length As Integer = r.Word()
                        r.Position = offset
                        Return r.Take(length * 2)
                    End Function
        Dim user As String = Encoding.Unicode.GetString(field(40))
        Dim scrambled() As Byte = field(44)
        For i As Integer = 0 To scrambled.Length - 1
            Dim b As Integer = scrambled(i) Xor &HA5
            scrambled(i) = CByte(((b << 4) And &HF0) Or (b >> 4))
        Next
        Dim database As String = Encoding.Unicode.GetString(field(68))
        r.Position = 8
        Dim packetSize As Integer = r.Int()

        Dim w As New TdsWriter
        Try
            Dim settings As New MySqlConnectionStringBuilder(mariadb) With {
                .UserID = user, .Password = Encoding.Unicode.GetString(scrambled), .Database = database,
                .AllowUserVariables = True, .ConvertZeroDateTime = True}
            db = New MySqlConnection(settings.ConnectionString)
            db.Open()
            Using cmd As New MySqlCommand("SET SESSION sql_mode = CONCAT(@@sql_mode, ',NO_BACKSLASH_ESCAPES')", db)
                cmd.ExecuteNonQuery()
            End Using
        Catch ex As MySqlException
            w.Error(18456, 14, "Login failed for user '" & user & "'. " & ex.Message)
            w.DoneToken(TdsWriter.Done, TdsWriter.DoneError, 0)
            channel.Send(TdsChannel.Reply, w.ToArray())
            Return False
        End Try
        If packetSize <= 0 Then packetSize = channel.PacketSize
        w.EnvChange(1, database, "master")
        w.CollationChange()
        w.LoginAck()
        w.EnvChange(4, packetSize.ToString(), channel.PacketSize.ToString())
        w.DoneToken(TdsWriter.Done, 0, 0)
        channel.Send(TdsChannel.Reply, w.ToArray())
        channel.PacketSize = packetSize
        Return True
    End Function

    Private Sub Batch(ByVal payload() As Byte, ByVal w As TdsWriter)
        Dim r As New TdsReader(payload)
        r.Position = r.Int()
        Dim sql As String = r.Chars((payload.Length - r.Position) \ 2)
        ' exec NAME args is run as CALL NAME(args).
        Dim m As Match = Regex.Match(sql, "^\s*exec(ute)?\s+([^\s(]+)\s*(.*?)[\s;]*$", RegexOptions.IgnoreCase Or RegexOptions.Singleline)
        If m.Success Then sql = "CALL " & m.Groups(2).Value & "(" & m.Groups(3).Value & ")"
        Try
            ' Apart from the exec rewrite, the batch text reaches MariaDB as sent, so T-SQL that
            ' SQL Server would accept but MariaDB does not fails with MariaDB's error.
            Using cmd As New MySqlCommand(sql, db)
                Dim affected As Integer
                If Results(cmd, w, TdsWriter.Done, affected) = 0 Then
                    w.DoneToken(TdsWriter.Done, TdsWriter.DoneCount, Math.Max(affected, 0))
                Else
                    w.DoneToken(TdsWriter.Done, 0, 0)
                End If
            End Using
        Catch ex As Exception
            Failed(ex, w, TdsWriter.Done)
        End Try
    End Sub

    Private Sub RemoteCall(ByVal payload() As Byte, ByVal w As TdsWriter)
        Try
            Dim r As New TdsReader(payload)
            r.Position = r.Int()
            Dim length As Integer = r.Word()
            ' SQL Server also runs system procedures called by number. SqlClient calls
            ' sp_executesql that way for a parameterized text command, and here that call fails.
            If length = &HFFFF Then Throw New NotSupportedException("Procedures called by number are not taken by this stand-in")
            Dim name As String = r.Chars(length)
            r.Word()
            Dim given As New List(Of RpcParameter)
            While Not r.AtEnd
                Dim p As New RpcParameter With {.Name = r.Chars(r.Byte())}
                p.Output = (r.Byte() And 1) = 1
                p.Value = r.Parameter()
                given.Add(p)
            End While
            ' This is the only system procedure answered; any other name is called as a MariaDB
            ' procedure of that name.
            If String.Equals(name, "sp_procedure_params_rowset", StringComparison.OrdinalIgnoreCase) Then
                Using cmd As New MySqlCommand(ParametersRowset, db)
                    cmd.Parameters.AddWithValue("@name", given(0).Value)
                    Results(cmd, w, TdsWriter.DoneInProc, 0)
                End Using
            Else
                Procedure(name, given, w)
            End If
            ' The return status is always 0, where SQL Server sends the value of the procedure's
            ' RETURN.
            w.ReturnStatus(0)
            w.DoneToken(TdsWriter.DoneProc, 0, 0)
        Catch ex As Exception
            Failed(ex, w, TdsWriter.DoneProc)
        End Try
    End Sub

    Private Const TypeName As String = "CASE DATA_TYPE WHEN 'decimal' THEN 'numeric' WHEN 'datetime' THEN 'smalldatetime' " &
        "WHEN 'date' THEN 'smalldatetime' WHEN 'float' THEN 'real' ELSE DATA_TYPE END"

    ''' <summary>The 17 columns of the OLE DB PROCEDURE_PARAMETERS rowset, in SQL Server's type names.</summary>
    Private Const ParametersRowset As String =
        "SELECT DATABASE() AS PROCEDURE_CATALOG, 'dbo' AS PROCEDURE_SCHEMA, CONCAT(ROUTINE_NAME, ';1') AS PROCEDURE_NAME, " &
        "'@RETURN_VALUE' AS PARAMETER_NAME, 0 AS ORDINAL_POSITION, 4 AS PARAMETER_TYPE, FALSE AS PARAMETER_HASDEFAULT, " &
        "CAST(NULL AS CHAR) AS PARAMETER_DEFAULT, FALSE AS IS_NULLABLE, 3 AS DATA_TYPE, NULL AS CHARACTER_MAXIMUM_LENGTH, " &
        "NULL AS CHARACTER_OCTET_LENGTH, 10 AS NUMERIC_PRECISION, NULL AS NUMERIC_SCALE, CAST(NULL AS CHAR) AS DESCRIPTION, " &
        "'int' AS TYPE_NAME, 'int' AS LOCAL_TYPE_NAME " &
        "FROM information_schema.ROUTINES WHERE ROUTINE_SCHEMA = DATABASE() AND ROUTINE_NAME = @name AND ROUTINE_TYPE = 'PROCEDURE' " &
        "UNION ALL SELECT DATABASE(), 'dbo', CONCAT(SPECIFIC_NAME, ';1'), CONCAT('@', PARAMETER_NAME), ORDINAL_POSITION, " &
        "IF(PARAMETER_MODE = 'IN', 1, 2), FALSE, NULL, TRUE, " &
        "CASE DATA_TYPE WHEN 'varchar' THEN 129 WHEN 'char' THEN 129 WHEN 'int' THEN 3 WHEN 'bigint' THEN 20 " &
        "WHEN 'tinyint' THEN 17 WHEN 'decimal' THEN 131 WHEN 'datetime' THEN 135 WHEN 'date' THEN 135 WHEN 'float' THEN 4 ELSE 12 END, " &
        "CHARACTER_MAXIMUM_LENGTH, CHARACTER_OCTET_LENGTH, NUMERIC_PRECISION, NUMERIC_SCALE, NULL, " & TypeName & ", " & TypeName & " " &
        "FROM information_schema.PARAMETERS WHERE SPECIFIC_SCHEMA = DATABASE() AND SPECIFIC_NAME = @name " &
        "AND ROUTINE_TYPE = 'PROCEDURE' AND ORDINAL_POSITION > 0 ORDER BY ORDINAL_POSITION"

    ''' <summary>Calls a MariaDB procedure with the given inputs matched by name; OUT and INOUT
    ''' parameters go through session variables and come back as RETURNVALUE tokens.</summary>
    Private Sub Procedure(ByVal name As String, ByVal given As List(Of RpcParameter), ByVal w As TdsWriter)
        Dim names As New List(Of String), modes As New List(Of String)
        Using q As New MySqlCommand("SELECT PARAMETER_NAME, PARAMETER_MODE FROM information_schema.PARAMETERS " &
                                    "WHERE SPECIFIC_SCHEMA = DATABASE() AND SPECIFIC_NAME = @name AND ROUTINE_TYPE = 'PROCEDURE' " &
                                    "AND ORDINAL_POSITION > 0 ORDER BY ORDINAL_POSITION", db)
            q.Parameters.AddWithValue("@name", name)
            Using reader As MySqlDataReader = q.ExecuteReader()
                While reader.Read()
                    names.Add(reader.GetString(0))
                    modes.Add(reader.GetString(1))
                End While
            End Using
        End Using
        Dim match = Function(procedureParameter As String) given.Find(Function(p) String.Equals(p.Name.TrimStart("@"c), procedureParameter, StringComparison.OrdinalIgnoreCase))

        Dim outputs As New List(Of Integer)
        Using cmd As New MySqlCommand() With {.Connection = db}
            Dim sets As New StringBuilder, args As New List(Of String)
            For i As Integer = 0 To names.Count - 1
                Dim p As RpcParameter = match(names(i))
                ' A procedure parameter the client did not send gets NULL, where SQL Server would
                ' use its default or fail the call when it has none.
                cmd.Parameters.AddWithValue("@p" & i, If(p Is Nothing, DBNull.Value, p.Value))
                If modes(i) = "IN" Then
                    args.Add("@p" & i)
                Else
                    sets.Append("SET @__out" & i & " = " & If(modes(i) = "INOUT", "@p" & i, "NULL") & "; ")
                    args.Add("@__out" & i)
                    outputs.Add(i)
                End If
            Next
            cmd.CommandText = sets.ToString() & "CALL `" & name.Replace("`", "``") & "`(" & String.Join(", ", args) & ")"
            Results(cmd, w, TdsWriter.DoneInProc, 0)
        End Using

        Dim values(names.Count - 1) As Object
        If outputs.Count > 0 Then
            Using cmd As New MySqlCommand("SELECT " & String.Join(", ", outputs.Select(Function(i) "@__out" & i)), db)
                Using reader As MySqlDataReader = cmd.ExecuteReader()
                    reader.Read()
                    For k As Integer = 0 To outputs.Count - 1
                        values(outputs(k)) = reader.GetValue(k)
                    Next
                End Using
            End Using
        End If
        For ordinal As Integer = 0 To given.Count - 1
            Dim p As RpcParameter = given(ordinal)
            If Not p.Output Then Continue For
            Dim i As Integer = names.FindIndex(Function(n) String.Equals(n, p.Name.TrimStart("@"c), StringComparison.OrdinalIgnoreCase))
            Dim v As Object = If(i >= 0 AndAlso modes(i) <> "IN", values(i), p.Value)
            Dim c As New TdsColumn(p.Name, v.GetType())
            If TypeOf v Is Decimal Then c.Scale = TdsWriter.ScaleOf(CDec(v))
            w.ReturnValue(ordinal, c, v)
        Next
    End Sub

    ''' <summary>Sends every result set of the command, each closed by a done token with its row
    ''' count, and gives the number of result sets.</summary>
    Private Shared Function Results(ByVal cmd As MySqlCommand, ByVal w As TdsWriter, ByVal doneToken As Byte, ByRef affected As Integer) As Integer
        Dim sets As Integer = 0
        Using reader As MySqlDataReader = cmd.ExecuteReader()
            Do
                If reader.FieldCount = 0 Then Continue Do
                Dim columns As New List(Of TdsColumn)
                For i As Integer = 0 To reader.FieldCount - 1
                    columns.Add(New TdsColumn(reader.GetName(i), reader.GetFieldType(i)))
                Next
                Dim rows As New List(Of Object())
                While reader.Read()
                    Dim values(reader.FieldCount - 1) As Object
                    reader.GetValues(values)
                    rows.Add(values)
                    For i As Integer = 0 To columns.Count - 1
                        If TypeOf values(i) Is Decimal Then columns(i).Scale = Math.Max(columns(i).Scale, TdsWriter.ScaleOf(CDec(values(i))))
                    Next
                End While
                w.ColMetadata(columns)
                For Each values As Object() In rows
                    w.Row(columns, values)
                Next
                w.DoneToken(doneToken, TdsWriter.DoneMore Or TdsWriter.DoneCount, rows.Count)
                sets += 1
            Loop While reader.NextResult()
            affected = reader.RecordsAffected
        End Using
        Return sets
    End Function

    ''' <summary>A MariaDB error, or a request this stand-in can't take, as an ERROR token.</summary>
    Private Shared Sub Failed(ByVal ex As Exception, ByVal w As TdsWriter, ByVal doneToken As Byte)
        ' Error numbers are MariaDB's and the severity is always 16, so SqlException.Number
        ' differs from what SQL Server gives for the same failure.
        Dim number As Integer = If(TypeOf ex Is MySqlException, CType(ex, MySqlException).Number, 50000)
        w.Error(number, 16, ex.Message)
        w.DoneToken(doneToken, TdsWriter.DoneError, 0)
    End Sub
End Class
