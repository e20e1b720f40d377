' Runs SQL Server stored procedures and ad hoc queries and turns form input into query values. The
' two Execute methods ask the server for the procedure's parameter list through
' GetProcedureParameters and build typed SqlParameters from those rows. They take the values from
' the caller's ArrayList by position, then fill a DataSet. The small Shared converters map empty
' text to wildcards, bounds, NULL or defaults. MessageHelper shows text on a Label or in a message
' box.
Imports System.Web
Imports System.Web.UI.WebControls
Imports System.Data.SqlClient
Imports System.Text
Imports System.Configuration

Public Class DbHelper
    ''' <summary>
    ''' Built once, when the class is first used, from four appSettings keys with a 20-second
    ''' connection timeout.
    ''' </summary>
    Public Shared s_sql As String = "Server=" & System.Configuration.ConfigurationManager.AppSettings("server") & ";" & _
    "Database=" & System.Configuration.ConfigurationManager.AppSettings("baza") & ";" & _
    "UID=" & System.Configuration.ConfigurationManager.AppSettings("user") & ";" & _
    "PWD=" & System.Configuration.ConfigurationManager.AppSettings("parola") & ";Connection TimeOut=20"

    ''' <summary>
    ''' s is a "."-separated list of numbers, one per output character. Each is shifted back by the
    ''' code of a key character from the "cript" setting, and the key repeats cyclically: character
    ''' i uses key position i Mod key length.
    ''' </summary>
    Public Shared Function decript(ByVal s As String) As String
        'sub dupa cheie
        Dim i As Long
        Dim c, cheie As String
        cheie = System.Configuration.ConfigurationManager.AppSettings("cript")
        Dim ck As String
        Dim sc As String  'sirul criptat
        Dim lung As Integer
        Dim a() As String
        sc = ""
        a = s.Split(".")
        lung = a.Length
        For i = 0 To lung - 1
            c = a(i)
            ck = Mid(cheie, i Mod Len(cheie) + 1, 1)
            ' Adding 256 before Mod keeps the result in 0..255 when the key code is larger. For
            ' example, piece 10 with key code 20 gives (256 + 10 - 20) Mod 256 = 246. A piece that
            ' is not numeric makes CDbl throw.
            c = (256 + CDbl(c) - Asc(ck)) Mod 256
            sc &= Chr(c)
        Next
        Return sc
    End Function
    ''' <summary>
    ''' Returns one row per parameter from the SQL Server system procedure. Callers read column 3 as
    ''' the name, 5 as the direction code, 10 as size, 12 as precision, 13 as scale and 15 as the
    ''' type name.
    ''' </summary>
    Public Shared Function GetProcedureParameters(ByVal c As SqlConnection, ByVal nume As String) As DataTable

        Dim da As SqlDataAdapter
        Dim cmd As New SqlClient.SqlCommand()
        cmd.CommandText = "sp_procedure_params_rowset"
        cmd.Connection = c
        cmd.CommandType = CommandType.StoredProcedure
        Dim param As New SqlClient.SqlParameter("@procedure_name", SqlDbType.VarChar)
        param.Direction = ParameterDirection.Input
        cmd.Parameters.Add(param)
        param.Value = nume
        da = New SqlDataAdapter(cmd)
        Dim ds As New DataSet(cmd.CommandText)
        da.Fill(ds)
        Return ds.Tables(0)
    End Function
    Public Shared Function ExecuteInputProcedure(ByVal c As SqlConnection, ByVal arriv As ArrayList, ByVal numeproc As String) As DataSet
        Dim da As SqlDataAdapter

        Dim cmd As New SqlClient.SqlCommand()

        cmd.CommandText = numeproc
        cmd.Connection = c
        cmd.CommandType = CommandType.StoredProcedure
        cmd.ResetCommandTimeout()
        ' CommandTimeout is in seconds.
        cmd.CommandTimeout = 10000
        Dim param As SqlClient.SqlParameter
        Dim dt As DataTable = GetProcedureParameters(c, numeproc)

        Dim n As Integer
        n = dt.Rows.Count
        Dim i As Integer
        Dim tip As String
        ' Starting at row 1 skips the first row of the list, so arriv(0) feeds the second row's
        ' parameter and arriv needs at least n - 1 items in the procedure's declared order.
        For i = 1 To n - 1
            tip = dt.Rows(i).Item(15)
            param = New SqlClient.SqlParameter

            param.ParameterName = dt.Rows(i).Item(3)
            ' Unlisted type names fall to Decimal. For numeric, scale and precision come from
            ' columns 13 and 12.
            Select Case tip
                Case "varchar"
                    param.SqlDbType = SqlDbType.VarChar
                Case "bigint"
                    param.SqlDbType = SqlDbType.BigInt
                Case "int"
                    param.SqlDbType = SqlDbType.Int
                Case "smalldatetime"
                    param.SqlDbType = SqlDbType.DateTime
                Case "numeric"
                    param.SqlDbType = SqlDbType.Decimal
                    param.Scale = dt.Rows(i).Item(13)
                    param.Precision = dt.Rows(i).Item(12)

                Case "char"
                    param.SqlDbType = SqlDbType.Char
                Case "tinyint"
                    param.SqlDbType = SqlDbType.TinyInt
                Case Else
                    param.SqlDbType = SqlDbType.Decimal
            End Select
            ' Size is set only when the server reports one.
            If Not IsDBNull(dt.Rows(i).Item(10)) Then
                param.Size = dt.Rows(i).Item(10)
            End If

            param.Direction = ParameterDirection.Input
            cmd.Parameters.Add(param)
            param.Value = arriv(i - 1)
        Next

        da = New SqlDataAdapter(cmd)
        Dim ds As New DataSet(cmd.CommandText)
        ' Fill opens a closed connection and closes it afterwards; each result set becomes one
        ' table of ds.
        da.Fill(ds)

        Return ds
    End Function
    ''' <summary>
    ''' Unlike ExecuteInputProcedure, every row including the first is used, so arriv(i) lines up
    ''' with row i. arrov must be an existing list.
    ''' </summary>
    Public Shared Function ExecuteInputOutputProcedure(ByVal c As SqlConnection, ByVal arriv As ArrayList, ByVal numeproc As String, ByRef arrov As ArrayList) As DataSet
        Dim da As SqlDataAdapter

        Dim cmd As New SqlClient.SqlCommand()

        cmd.CommandText = numeproc
        cmd.Connection = c
        cmd.CommandType = CommandType.StoredProcedure
        cmd.ResetCommandTimeout()
        cmd.CommandTimeout = 10000
        cmd.Prepare()
        Dim dt As DataTable = GetProcedureParameters(c, numeproc)

        Dim nrp, i As Integer

        nrp = dt.Rows.Count


        Dim param As SqlClient.SqlParameter
        Dim j As Integer
        Dim tip As String



        For i = 0 To nrp - 1
            tip = dt.Rows(i).Item(15)
            param = New SqlClient.SqlParameter
            param.ParameterName = dt.Rows(i).Item(3)
            Select Case tip
                Case "varchar"
                    param.SqlDbType = SqlDbType.VarChar
                Case "bigint"
                    param.SqlDbType = SqlDbType.BigInt
                Case "int"
                    param.SqlDbType = SqlDbType.Int
                Case "smalldatetime"
                    param.SqlDbType = SqlDbType.DateTime
                Case "numeric"
                    param.SqlDbType = SqlDbType.Decimal
                    If Not IsDBNull(dt.Rows(i).Item(12)) Then
                        param.Precision = dt.Rows(i).Item(12)
                    End If
                    If Not IsDBNull(dt.Rows(i).Item(13)) Then
                        param.Scale = dt.Rows(i).Item(13)
                    End If
                Case "char"
                    param.SqlDbType = SqlDbType.Char
                Case "tinyint"
                    param.SqlDbType = SqlDbType.TinyInt
                Case Else
                    param.SqlDbType = SqlDbType.Decimal
            End Select
            If Not IsDBNull(dt.Rows(i).Item(10)) Then
                param.Size = dt.Rows(i).Item(10)
            End If
            ' Column 5 decides how the parameter is added: 1 input, 2 output, 4 return value. A
            ' row with any other code is built but never added.
            j = dt.Rows(i).Item(5)
            Select Case j
                Case 1
                    param.Direction = ParameterDirection.Input
                    cmd.Parameters.Add(param)
                    ' A DBNull in arriv is assigned only when column 7 of that row is also DBNull;
                    ' otherwise the parameter goes without a value.
                    If IsDBNull(arriv(i)) Then
                        If IsDBNull(dt.Rows(i).Item(7)) Then
                            param.Value = arriv(i)
                        End If
                    Else
                        param.Value = arriv(i)
                    End If

                Case 2
                    param.Direction = ParameterDirection.Output
                    cmd.Parameters.Add(param)
                    If Not IsDBNull(arriv(i)) Then

                    Else
                        If arriv(i).ToString <> "" Then
                            param.Value = arriv(i)
                        End If
                    End If
                Case 4
                    param.Direction = ParameterDirection.ReturnValue
                    cmd.Parameters.Add(param)
            End Select

        Next
        da = New SqlDataAdapter(cmd)
        Dim ds As New DataSet(cmd.CommandText)
        da.Fill(ds)
        Dim param2 As SqlClient.SqlParameter
        ' Output values are appended to arrov in the order the parameters were added, so arrov(0)
        ' is the first output parameter in the procedure's list. Return values are not copied.
        For Each param2 In da.SelectCommand.Parameters
            If param2.Direction = ParameterDirection.Output Or param2.Direction = ParameterDirection.InputOutput Then

                arrov.Add(param2.Value)
            End If
        Next

        Return ds
    End Function
    ''' <summary>
    ''' Executes the text of x as given and returns every result set it produces.
    ''' </summary>
    Public Shared Function scs_set(ByVal dbcon As SqlConnection, ByVal x As String) As DataSet
        Dim cmd As New SqlClient.SqlCommand(x, dbcon)
        Dim da As SqlDataAdapter
        Dim ds As New DataSet
        da = New SqlDataAdapter(cmd)
        da.Fill(ds)
        Return ds
    End Function
    ''' <summary>
    ''' Only an open connection is closed and the caller's variable cleared; in any other state the
    ''' reference is kept.
    ''' </summary>
    Public Shared Sub inchide(ByRef c As SqlConnection)
        If c.State = ConnectionState.Open Then
            c.Close()
            c = Nothing
        End If
    End Sub
    Public Shared Function ReadStringColumn(ByVal dbcon As SqlConnection, ByVal x As String) As ArrayList
        Dim cmd As New SqlClient.SqlCommand(x, dbcon)
        Dim dr As SqlDataReader
        ' The connection must already be open. The reader is closed even when a read fails.
        dr = cmd.ExecuteReader()
        Dim al As New ArrayList
        Try
            While dr.Read()
                ' Only the first column is read, and DBNull becomes "" through ToString.
                al.Add(dr(0).ToString())
            End While
        Finally
            dr.Close()
        End Try
        Return al
    End Function
    ''' <summary>
    ''' The format drops the time of day, so the result is the same date at midnight.
    ''' </summary>
    Public Shared Function FormatDateDmy(ByVal d1 As DateTime) As DateTime
        ' Round-trips through text read back in the same day-month-year order, whatever the culture.
        Return Date.ParseExact(Format(d1, "dd-MM-yyyy"), "dd-MM-yyyy", System.Globalization.CultureInfo.InvariantCulture)
    End Function
    ''' <summary>
    ''' CDate reads d1 in the current culture; formatting and parsing again drops the time part.
    ''' Text CDate cannot read throws.
    ''' </summary>
    Public Shared Function ParseDateYmd(ByVal d1 As String) As DateTime
        Return CDate(Format(CDate(d1), "yyyy-MM-dd"))
    End Function
    ''' <summary>
    ''' "%" matches any text in a SQL LIKE pattern.
    ''' </summary>
    Public Shared Function ReplaceEmptyWithWildcard(ByVal x As String) As String
        If (x = "") Then
            Return "%"
        Else
            Return x
        End If
    End Function
    ''' <summary>
    ''' Empty text or Nothing gives 1; anything else is returned unchanged.
    ''' </summary>
    Public Shared Function EmptyToOne(ByVal x As Object) As Object
        If (x = "") Then
            Return 1
        Else
            Return x
        End If
    End Function
    ''' <summary>
    ''' CInt rounds halves to even, so "2.5" gives 2, and throws on text that is not numeric.
    ''' </summary>
    Public Shared Function EmptyToZero(ByVal x As Object) As Integer
        If (x = "") Then
            Return 0
        Else
            Return CInt(x)
        End If
    End Function

    Public Shared Function zerounu(ByVal x As Object) As Integer
        ' Empty (or Nothing) and any numeric zero give 0; numbers and other text give 1. Only numeric
        ' values are compared with 0, so text such as "abc" does not throw.
        If (CStr(x) = "" OrElse (IsNumeric(x) AndAlso x = 0)) Then
            Return 0
        Else
            Return 1
        End If
    End Function

    Public Shared Function zerounu_invers(ByVal x As Object) As Integer
        ' The inverse of zerounu: empty (or Nothing) and any numeric zero give 1.
        If (zerounu(x) = 0) Then
            Return 1
        Else
            Return 0
        End If
    End Function
    ''' <summary>
    ''' Only DBNull.Value maps to ""; any other value goes through ToString.
    ''' </summary>
    Public Shared Function DbNullToEmptyString(ByVal x As Object) As String
        If x Is System.DBNull.Value Then
            Return ""
        Else
            Return x.ToString()
        End If
    End Function
    ''' <summary>
    ''' Any value other than DBNull is converted to Decimal on return, which throws when it cannot
    ''' be.
    ''' </summary>
    Public Shared Function DbNullToDecimal(ByVal z As Object) As Decimal
        If z Is System.DBNull.Value Then
            Return 0
        Else
            Return z
        End If
    End Function
    ''' <summary>
    ''' Empty gives 9999; otherwise CInt applies.
    ''' </summary>
    Public Shared Function EmptyToSentinelInt(ByVal x As Object) As Integer
        If (x = "") Then
            Return 9999
        Else
            Return CInt(x)
        End If
    End Function
    ''' <summary>
    ''' Empty gives -999999999999; other text is converted to Decimal on return.
    ''' </summary>
    Public Shared Function nrminmin(ByVal x As String) As Decimal
        If (x = "") Then
            Return -999999999999
        Else
            Return x
        End If
    End Function
    ''' <summary>
    ''' As nrminmin, with -9999999999 for empty.
    ''' </summary>
    Public Shared Function nrmin(ByVal x As String) As Decimal
        If (x = "") Then
            Return -9999999999
        Else
            Return x
        End If
    End Function
    ''' <summary>
    ''' Other text goes through CInt first, so any fraction is rounded before it reaches the
    ''' Decimal.
    ''' </summary>
    Public Shared Function nint1(ByVal x As String) As Integer
        Dim a As Decimal
        If (x = "") Then
            a = 1
        Else
            a = CInt(x)
        End If
        Return Convert.ToInt32(a)
    End Function
    ''' <summary>
    ''' Empty gives Integer.MaxValue, the largest value the result can hold.
    ''' </summary>
    Public Shared Function nint2(ByVal x As String) As Integer
        Dim b As Decimal
        If (x = "") Then
            b = Integer.MaxValue
        Else
            b = CInt(x)
        End If
        Return Convert.ToInt32(b)
    End Function
    ''' <summary>
    ''' Empty gives Long.MaxValue widened to Decimal.
    ''' </summary>
    Public Shared Function nint3(ByVal x As String) As Decimal
        If (x = "") Then
            Return Long.MaxValue
        Else
            Return x
        End If
    End Function
    Public Shared Function procent(ByVal x As String) As String
        If (x = "") Then
            Return "%"
        Else
            Return x
        End If
    End Function
    ''' <summary>
    ''' Empty becomes DBNull.Value, so a parameter given the result is sent to SQL Server as NULL
    ''' rather than "".
    ''' </summary>
    Public Shared Function rnull(ByVal x As String) As Object
        If (x = "") Then
            Return DBNull.Value
        Else
            Return x
        End If
    End Function
    ''' <summary>
    ''' Any value other than "%" is converted to Integer on return.
    ''' </summary>
    Public Shared Function PercentToTwoInt(ByVal x As Object) As Integer
        If (x = "%") Then
            Return 2
        Else
            Return x
        End If
    End Function
    Public Shared Function EmptyToLargePositiveDecimal(ByVal x As String) As Decimal
        If (x = "") Then
            Return 9999999999
        Else
            Return x
        End If
    End Function
    Public Shared Function EmptyToMaxDecimal(ByVal x As String) As Decimal
        If (x = "") Then
            Return 99999999999
        Else
            Return x
        End If
    End Function
    ''' <summary>
    ''' Reorders "dd/MM/yyyy" into "yyyy-MM-dd", copying the parts as written without padding or
    ''' validation. Fewer than three parts throw IndexOutOfRangeException, and empty gives a fixed
    ''' earliest date.
    ''' </summary>
    Public Shared Function fdatamin(ByVal x As String) As String
        Dim a() As String
        Dim s As String
        If (x = "") Then
            s = "1990-01-01"
        Else
            a = x.Split("/")
            s = a(2) & "-" & a(1) & "-" & a(0)
        End If

        Return s
    End Function
    ''' <summary>
    ''' As fdatamin, for text split on "-".
    ''' </summary>
    Public Shared Function fdatamins(ByVal x As String) As String
        Dim a() As String
        Dim s As String
        If (x = "") Then
            s = "1990-01-01"
        Else
            a = x.Split("-")
            s = a(2) & "-" & a(1) & "-" & a(0)
        End If

        Return s
    End Function
    ''' <summary>
    ''' Same reordering as fdatamin, but empty gives a fixed latest date.
    ''' </summary>
    Public Shared Function fdatamax(ByVal x As String) As String
        Dim a() As String
        Dim s As String
        If (x = "") Then
            s = "2075-01-01"
        Else
            a = x.Split("/")
            s = a(2) & "-" & a(1) & "-" & a(0)
        End If

        Return s
    End Function
    ''' <summary>
    ''' As fdatamax, for text split on "-".
    ''' </summary>
    Public Shared Function fdatamaxs(ByVal x As String) As String
        Dim a() As String
        Dim s As String
        If (x = "") Then
            s = "2075-01-01"
        Else
            a = x.Split("-")
            s = a(2) & "-" & a(1) & "-" & a(0)
        End If

        Return s
    End Function
    ''' <summary>
    ''' An ordinary string comes back equal. An unpaired surrogate is replaced with U+FFFD by the
    ''' encoder's replacement fallback.
    ''' </summary>
    Public Shared Function encodare_utf8(ByVal unicodeString As String) As String
        ' Convert the string into a byte array.
        Dim unicodeBytes As Byte() = System.Text.Encoding.UTF8.GetBytes(unicodeString)


        ' Convert the byte array back into a string.

        Return System.Text.Encoding.UTF8.GetString(unicodeBytes)
    End Function
End Class
''' <summary>
''' Shows a message on a page Label or in a message box with a fixed caption.
''' </summary>
Public Class MessageHelper

    ''' <summary>
    ''' Setting Visible makes a hidden Label appear with the new text.
    ''' </summary>
    Public Shared Sub ShowLabelMessage(ByVal e As String, ByVal v As Label)
        v.Text = e
        v.Visible = True

    End Sub
    Public Shared Function ShowWarningBox(ByVal z As String) As Object
        Return MsgBox(z, vbExclamation, "SW WEBSERVICES")
    End Function
    Public Shared Function ShowInfoBox(ByVal z As String) As Object
        Return MsgBox(z, vbInformation, "SW WEBSERVICES")
    End Function
    ''' <summary>
    ''' The MsgBox result is narrowed to Short: 1 for OK, 2 for Cancel.
    ''' </summary>
    Public Shared Function ShowOkCancelBox(ByVal z As String) As Short
        Return MsgBox(z, vbOKCancel, "SW WEBSERVICES")
    End Function

End Class
