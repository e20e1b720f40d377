' Part of the stand-in for Microsoft SQL Server (see Program.vb): the TDS packets and tokens of the
' public MS-TDS specification that the framework's SqlClient exchanges with a server.
Imports System.IO
Imports System.Net.Sockets
Imports System.Numerics
Imports System.Text

''' <summary>Reads and writes whole TDS messages, split into packets of the agreed size.</summary>
Public Class TdsChannel
    Public Const PreLogin As Byte = &H12, Login7 As Byte = &H10, SqlBatch As Byte = 1, Rpc As Byte = 3
    Public Const Attention As Byte = 6, Reply As Byte = 4

    Private ReadOnly stream As NetworkStream
    Public PacketSize As Integer = 4096

    Public Sub New(ByVal s As NetworkStream)
        stream = s
    End Sub

    ''' <summary>The next message's type and payload, or Nothing when the client has gone.</summary>
    Public Function Receive(ByRef type As Byte) As Byte()
        Dim payload As New MemoryStream
        Dim header(7) As Byte
        Do
            If Not Fill(header) Then Return Nothing
            type = header(0)
            Dim body(header(2) * 256 + header(3) - 9) As Byte
            If Not Fill(body) Then Return Nothing
            payload.Write(body, 0, body.Length)
        Loop Until (header(1) And 1) = 1
        Return payload.ToArray()
    End Function

    Private Function Fill(ByVal buffer() As Byte) As Boolean
        Dim done As Integer = 0
        While done < buffer.Length
            Dim n As Integer = stream.Read(buffer, done, buffer.Length - done)
            If n = 0 Then Return False
            done += n
        End While
        Return True
    End Function

    Public Sub Send(ByVal type As Byte, ByVal payload() As Byte)
        Dim offset As Integer = 0, id As Integer = 1
        Do
            Dim n As Integer = Math.Min(PacketSize - 8, payload.Length - offset)
            Dim last As Boolean = offset + n = payload.Length
            Dim packet(n + 7) As Byte
            packet(0) = type
            packet(1) = If(last, CByte(1), CByte(0))
            packet(2) = CByte((n + 8) >> 8)
            packet(3) = CByte((n + 8) And &HFF)
            packet(6) = CByte(id And &HFF)
            Array.Copy(payload, offset, packet, 8, n)
            stream.Write(packet, 0, packet.Length)
            offset += n
            id += 1
            If last Then Exit Do
        Loop
    End Sub
End Class

''' <summary>A column of a result set, or the type of a returned parameter, as this server sends it.</summary>
Public Class TdsColumn
    Public Const IntN As Byte = &H26, BitN As Byte = &H68, FltN As Byte = &H6D, DecimalN As Byte = &H6A
    Public Const DateTimeN As Byte = &H6F, NVarChar As Byte = &HE7

    Public Name As String
    Public Type As Byte
    Public Size As Byte
    Public Scale As Byte

    ''' <summary>The wire type for values of a .NET type: integers INTN, decimals DECIMALN, floating
    ''' FLTN, dates DATETIMN, booleans BITN and everything else NVARCHAR(MAX).</summary>
    Public Sub New(ByVal name As String, ByVal t As System.Type)
        Me.Name = name
        Select Case System.Type.GetTypeCode(t)
            Case TypeCode.Byte : Type = IntN : Size = 1
            Case TypeCode.SByte, TypeCode.Int16 : Type = IntN : Size = 2
            Case TypeCode.UInt16, TypeCode.Int32 : Type = IntN : Size = 4
            Case TypeCode.UInt32, TypeCode.Int64 : Type = IntN : Size = 8
            Case TypeCode.UInt64, TypeCode.Decimal : Type = DecimalN : Size = 17
            Case TypeCode.Single : Type = FltN : Size = 4
            Case TypeCode.Double : Type = FltN : Size = 8
            Case TypeCode.DateTime : Type = DateTimeN : Size = 8
            Case TypeCode.Boolean : Type = BitN : Size = 1
            ' Every other type, strings included, goes out as NVARCHAR(MAX) whatever the length or
            ' type of the MariaDB column, where SQL Server describes a column by its declared type
            ' and length.
            Case Else : Type = NVarChar
        End Select
    End Sub
End Class

''' <summary>Builds the tokens of one reply message.</summary>
Public Class TdsWriter
    ' SQL_Latin1_General_CP1_CI_AS: varchar values arrive in code page 1252.
    Public Shared ReadOnly Collation() As Byte = {&H9, &H4, &HD0, &H0, &H34}
    Public Const DoneMore As Integer = 1, DoneError As Integer = 2, DoneCount As Integer = &H10, DoneAttention As Integer = &H20
    Public Const Done As Byte = &HFD, DoneProc As Byte = &HFE, DoneInProc As Byte = &HFF

    Private ReadOnly data As New MemoryStream
    Private ReadOnly w As New BinaryWriter(data, Encoding.Unicode)

    Public Function ToArray() As Byte()
        Return data.ToArray()
    End Function

    Public Sub Bytes(ParamArray b() As Byte)
        w.Write(b)
    End Sub

    Public Sub Word(ByVal v As Integer)
        w.Write(CUShort(v))
    End Sub

    Public Sub Int(ByVal v As Integer)
        w.Write(v)
    End Sub

    Public Sub BVarChar(ByVal s As String)
        w.Write(CByte(s.Length))
        w.Write(Encoding.Unicode.GetBytes(s))
    End Sub

    Public Sub UsVarChar(ByVal s As String)
        Word(s.Length)
        w.Write(Encoding.Unicode.GetBytes(s))
    End Sub

    Public Sub LoginAck()
        Const name As String = "SQL Server stand-in"
        Bytes(&HAD)
        Word(10 + name.Length * 2)
        Bytes(1, &H74, 0, 0, 4)
        BVarChar(name)
        Bytes(13, 0, 0, 0)
    End Sub

    Public Sub EnvChange(ByVal type As Byte, ByVal newValue As String, ByVal oldValue As String)
        Bytes(&HE3)
        Word(3 + (newValue.Length + oldValue.Length) * 2)
        Bytes(type)
        BVarChar(newValue)
        BVarChar(oldValue)
    End Sub

    Public Sub CollationChange()
        Bytes(&HE3)
        Word(3 + Collation.Length)
        Bytes(7, CByte(Collation.Length))
        Bytes(Collation)
        Bytes(0)
    End Sub

    Public Sub DoneToken(ByVal token As Byte, ByVal status As Integer, ByVal count As Long)
        Bytes(token)
        Word(status)
        ' The current-command field is the same fixed value for every statement, where SQL Server
        ' reports the statement's own kind.
        Word(&HC1)
        w.Write(count)
    End Sub

    Public Sub [Error](ByVal number As Integer, ByVal severity As Byte, ByVal message As String)
        Bytes(&HAA)
        Word(4 + 1 + 1 + 2 + message.Length * 2 + 1 + 1 + 4)
        Int(number)
        Bytes(1, severity)
        UsVarChar(message)
        ' The server and procedure names are sent empty and the line number as 0, where SQL Server
        ' fills them in, so the resulting SqlError carries line number 0.
        Bytes(0, 0)
        Int(0)
    End Sub

    Public Sub ReturnStatus(ByVal status As Integer)
        Bytes(&H79)
        Int(status)
    End Sub

    Public Sub ColMetadata(ByVal columns As IList(Of TdsColumn))
        Bytes(&H81)
        Word(columns.Count)
        For Each c As TdsColumn In columns
            Int(0)
            Word(1)
            TypeInfo(c)
            BVarChar(c.Name)
        Next
    End Sub

    Public Sub Row(ByVal columns As IList(Of TdsColumn), ByVal values() As Object)
        Bytes(&HD1)
        For i As Integer = 0 To columns.Count - 1
            Value(columns(i), values(i))
        Next
    End Sub

    Public Sub ReturnValue(ByVal ordinal As Integer, ByVal c As TdsColumn, ByVal v As Object)
        Bytes(&HAC)
        Word(ordinal)
        BVarChar(c.Name)
        Bytes(1)
        Int(0)
        Word(1)
        TypeInfo(c)
        Value(c, v)
    End Sub

    Private Sub TypeInfo(ByVal c As TdsColumn)
        Bytes(c.Type)
        If c.Type = TdsColumn.NVarChar Then
            Word(&HFFFF)
            Bytes(Collation)
        Else
            Bytes(c.Size)
            ' Precision is always sent as 38, where SQL Server sends the column's declared
            ' precision, and the scale comes from the values themselves.
            If c.Type = TdsColumn.DecimalN Then Bytes(38, c.Scale)
        End If
    End Sub

    Private Sub Value(ByVal c As TdsColumn, ByVal v As Object)
        If c.Type = TdsColumn.NVarChar Then
            If v Is Nothing OrElse v Is DBNull.Value Then
                w.Write(ULong.MaxValue)
                Return
            End If
            Dim text() As Byte = Encoding.Unicode.GetBytes(Convert.ToString(v, Globalization.CultureInfo.InvariantCulture))
            w.Write(CLng(text.Length))
            If text.Length > 0 Then
                Int(text.Length)
                w.Write(text)
            End If
            Int(0)
            Return
        End If
        If v Is Nothing OrElse v Is DBNull.Value Then
            Bytes(0)
            Return
        End If
        Bytes(c.Size)
        Select Case c.Type
            Case TdsColumn.IntN
                Select Case c.Size
                    Case 1 : Bytes(Convert.ToByte(v))
                    Case 2 : w.Write(Convert.ToInt16(v))
                    Case 4 : w.Write(Convert.ToInt32(v))
                    Case Else : w.Write(Convert.ToInt64(v))
                End Select
            Case TdsColumn.BitN
                Bytes(If(Convert.ToBoolean(v), CByte(1), CByte(0)))
            Case TdsColumn.FltN
                If c.Size = 4 Then w.Write(Convert.ToSingle(v)) Else w.Write(Convert.ToDouble(v))
            Case TdsColumn.DateTimeN
                Dim d As DateTime = Convert.ToDateTime(v)
                Dim ticks As Long = CLng(Math.Round(d.TimeOfDay.TotalMilliseconds * 0.3))
                Dim days As Integer = (d.Date - New DateTime(1900, 1, 1)).Days
                If ticks = 300L * 86400 Then days += 1 : ticks = 0
                Int(days)
                Int(CInt(ticks))
            Case TdsColumn.DecimalN
                Dim d As Decimal = Convert.ToDecimal(v)
                Dim magnitude As BigInteger = Scaled(d, c.Scale)
                Bytes(If(d < 0, CByte(0), CByte(1)))
                Dim b(15) As Byte
                Dim m() As Byte = magnitude.ToByteArray()
                Array.Copy(m, b, Math.Min(m.Length, 16))
                w.Write(b)
        End Select
    End Sub

    ''' <summary>The absolute value of d as a whole number of 10^-scale units.</summary>
    Public Shared Function Scaled(ByVal d As Decimal, ByVal scale As Integer) As BigInteger
        Dim bits() As Integer = Decimal.GetBits(d)
        Dim m As BigInteger = (New BigInteger(bits(2) And &HFFFFFFFFL) << 64) Or
                              (New BigInteger(bits(1) And &HFFFFFFFFL) << 32) Or New BigInteger(bits(0) And &HFFFFFFFFL)
        Dim own As Integer = (bits(3) >> 16) And &HFF
        If own < scale Then Return m * BigInteger.Pow(10, scale - own)
        Return m / BigInteger.Pow(10, own - scale)
    End Function

    Public Shared Function ScaleOf(ByVal d As Decimal) As Byte
        Return CByte((Decimal.GetBits(d)(3) >> 16) And &HFF)
    End Function
End Class

''' <summary>Reads the fields of a client message.</summary>
Public Class TdsReader
    Private ReadOnly data() As Byte
    Public Position As Integer

    Public Sub New(ByVal payload() As Byte)
        data = payload
    End Sub

    Public ReadOnly Property AtEnd As Boolean
        Get
            Return Position >= data.Length
        End Get
    End Property

    Public Function [Byte]() As Byte
        Position += 1
        Return data(Position - 1)
    End Function

    Public Function Word() As Integer
        Position += 2
        Return BitConverter.ToUInt16(data, Position - 2)
    End Function

    Public Function Int() As Integer
        Position += 4
        Return BitConverter.ToInt32(data, Position - 4)
    End Function

    Public Function Take(ByVal n As Integer) As Byte()
        Dim b(n - 1) As Byte
        Array.Copy(data, Position, b, 0, n)
        Position += n
        Return b
    End Function

    Public Function Chars(ByVal n As Integer) As String
        Return Encoding.Unicode.GetString(Take(n * 2))
    End Function

    ''' <summary>A parameter's TYPE_INFO and value, in the forms SqlClient sends.</summary>
    Public Function Parameter() As Object
        Dim type As Byte = [Byte]()
        Select Case type
            Case TdsColumn.IntN, TdsColumn.BitN, TdsColumn.FltN, TdsColumn.DateTimeN
                [Byte]()
                Dim n As Integer = [Byte]()
                If n = 0 Then Return DBNull.Value
                Dim b() As Byte = Take(n)
                Select Case type
                    Case TdsColumn.BitN : Return b(0) <> 0
                    Case TdsColumn.FltN
                        If n = 4 Then Return BitConverter.ToSingle(b, 0)
                        Return BitConverter.ToDouble(b, 0)
                    Case TdsColumn.DateTimeN
                        If n = 4 Then Return New DateTime(1900, 1, 1).AddDays(BitConverter.ToUInt16(b, 0)).AddMinutes(BitConverter.ToUInt16(b, 2))
                        Return New DateTime(1900, 1, 1).AddDays(BitConverter.ToInt32(b, 0)).AddMilliseconds(Math.Round(BitConverter.ToUInt32(b, 4) / 0.3))
                    Case Else
                        Select Case n
                            Case 1 : Return b(0)
                            Case 2 : Return BitConverter.ToInt16(b, 0)
                            Case 4 : Return BitConverter.ToInt32(b, 0)
                            Case Else : Return BitConverter.ToInt64(b, 0)
                        End Select
                End Select
            Case TdsColumn.DecimalN, &H6C
                [Byte]() : [Byte]()
                Dim scale As Integer = [Byte]()
                Dim n As Integer = [Byte]()
                If n = 0 Then Return DBNull.Value
                Dim positive As Boolean = [Byte]() = 1
                Dim magnitude() As Byte = Take(n - 1)
                ReDim Preserve magnitude(n - 1)
                Dim digits As String = New BigInteger(magnitude).ToString().PadLeft(scale + 1, "0"c)
                Dim d As Decimal = Decimal.Parse(digits.Insert(digits.Length - scale, "."), Globalization.CultureInfo.InvariantCulture)
                Return If(positive, d, -d)
            Case &HA7, &HAF, TdsColumn.NVarChar, &HEF
                Dim max As Integer = Word()
                ' The collation sent with a text parameter is skipped, so non-Unicode text is
                ' always decoded as code page 1252, where SQL Server uses that collation.
                Take(5)
                Dim text() As Byte = If(max = &HFFFF, Plp(), Sized())
                If text Is Nothing Then Return DBNull.Value
                Return If(type = TdsColumn.NVarChar OrElse type = &HEF, Encoding.Unicode, Encoding.GetEncoding(1252)).GetString(text)
            Case Else
                ' A parameter of any type not handled above, which SQL Server would accept, ends
                ' the whole RPC with error 50000 through RemoteCall's handler.
                Throw New NotSupportedException("TDS type 0x" & type.ToString("X2") & " is not taken by this stand-in")
        End Select
    End Function

    Private Function Sized() As Byte()
        Dim n As Integer = Word()
        Return If(n = &HFFFF, Nothing, Take(n))
    End Function

    Private Function Plp() As Byte()
        Position += 8
        If BitConverter.ToUInt64(data, Position - 8) = ULong.MaxValue Then Return Nothing
        Dim all As New MemoryStream
        Do
            Dim n As Integer = Int()
            If n = 0 Then Exit Do
            all.Write(Take(n), 0, n)
        Loop
        Return all.ToArray()
    End Function
End Class
