Imports System.Data
Imports System.Data.SqlClient

Imports Microsoft.VisualBasic


Public Class SqlHelper
    ''' <summary>
    ''' The connection is created with the helper, and EnsureOpen rebuilds it after CloseConnection
    ''' sets it to Nothing. The query methods close it when they finish, so each call runs on a
    ''' connection of its own.
    ''' </summary>
    Dim con As New SqlConnection
    Dim adp As SqlDataAdapter
    ''' <summary>
    ''' The command, reader and parameter objects are instance fields that every method reuses, so
    ''' one instance must not run two queries at the same time.
    ''' </summary>
    Dim cmd As SqlCommand
    Dim r As SqlDataReader
    Dim p As SqlParameter
    Dim po As SqlParameter
    Dim constr As String
    ''' <summary>
    ''' sqlset, FetchProcedureParams and pioset send SqlException text to this label through
    ''' MessageHelper.ShowLabelMessage. It is assigned after construction, as pioset does with an
    ''' object initializer.
    ''' </summary>
    Public _errorLabel As System.Web.UI.WebControls.Label


    ''' <summary>
    ''' Only stores the connection string and sets it on the connection, so that EnsureOpen can
    ''' rebuild both connection and adapter later; nothing is opened here.
    ''' </summary>
    Public Sub New(ByVal x As String)
        Try

            constr = x
            con.ConnectionString = constr
            adp = New SqlDataAdapter
        Catch createex As SqlException
            MessageHelper.ShowLabelMessage(createex.ToString, _errorLabel)
            Finalize()
        End Try
    End Sub

    Public Sub EnsureOpen()

        ' CloseConnection leaves no connection, so a later call on this helper makes a new one.
        If con Is Nothing Then
            con = New SqlConnection(constr)
            adp = New SqlDataAdapter
        End If
        ' Returns early when the connection is already open, so calling it again does not reopen
        ' it.
        If con.State = ConnectionState.Open Then Exit Sub
        Try
            ' An SqlException while opening is not rethrown, so the caller carries on with a
            ' closed connection.
            con.Open()
        Catch objex1 As SqlException
            Finalize()
        End Try
    End Sub

    Public Sub CloseConnection()
        ' con must not be Nothing here, so closing twice in a row fails;
        ' ExecuteProcedureWithInputs checks con before its second call.
        con.Close()
        con = Nothing

        ' The adapter is also dropped, so EnsureOpen must run before the next Fill to create a new
        ' one.
        adp.Dispose()
        adp = Nothing

        Finalize()
    End Sub


    ''' <summary>
    ''' Fills a DataSet with one table per result set of the text query. On SqlException it shows
    ''' the message and still returns the DataSet, which may be empty, where pioset and
    ''' FetchProcedureParams return Nothing.
    ''' </summary>
    Public Function sqlset(ByVal x As String) As DataSet
        cmd = New SqlCommand
        Dim DataSet1 As DataSet
        EnsureOpen()
        With cmd
            .Connection = con
            .CommandText = x
            ' CommandTimeout is in seconds, so 10000 allows about 2.8 hours.
            .CommandTimeout = 10000
        End With
        DataSet1 = New DataSet
        Try
            With adp
                .SelectCommand = cmd
                .Fill(DataSet1)
            End With
            Return DataSet1
        Catch objex1 As SqlException
            MessageHelper.ShowLabelMessage(objex1.ToString, _errorLabel)
            Return DataSet1

        Finally
            cmd = Nothing
            CloseConnection()
        End Try
    End Function

    ''' <summary>
    ''' Asks sp_procedure_params_rowset for one row per parameter of the named procedure. The
    ''' callers read its columns by position: 3 for the name, 5 for the direction code, 10 for the
    ''' size, 12 and 13 for precision and scale, and 15 for the type name.
    ''' </summary>
    Public Function FetchProcedureParams(ByVal nume As String) As DataTable
        cmd = New SqlCommand
        Dim table1 As DataTable
        EnsureOpen()
        With cmd
            .Connection = con
            .CommandText = "sp_procedure_params_rowset"
            .CommandType = CommandType.StoredProcedure
        End With
        p = New SqlParameter("@procedure_name", SqlDbType.VarChar)
        p.Direction = ParameterDirection.Input
        cmd.Parameters.Add(p)
        p.Value = nume
        table1 = New DataTable
        Try
            With adp
                .SelectCommand = cmd
                .Fill(table1)
            End With
            Return table1
        Catch objex1 As SqlException
            MessageHelper.ShowLabelMessage(objex1.ToString, _errorLabel)
            Return Nothing

        Finally
            cmd = Nothing
            CloseConnection()
        End Try
    End Function

    ''' <summary>
    ''' Loads the parameter metadata, builds one typed parameter per metadata row, runs the
    ''' procedure through the adapter, and then appends the output values to arrov.
    ''' </summary>
    Public Function pioset(ByVal arriv As ArrayList, ByVal numeproc As String, ByRef arrov As ArrayList) As DataSet
        Dim table1 As DataTable = New DataTable
        Dim DataSet1 As DataSet = New DataSet
        cmd = New SqlCommand
        EnsureOpen()
        With cmd
            .Connection = con
            .CommandText = numeproc
            .CommandType = CommandType.StoredProcedure
            .ResetCommandTimeout()
            .CommandTimeout = 10000
            .Prepare()
        End With
        Try
            ' A separate helper fetches the metadata because FetchProcedureParams replaces cmd and
            ' closes the connection in its Finally. Doing this on this instance would lose the
            ' command prepared above. The error label is copied so that messages appear in the
            ' same place.
            table1 = New SqlHelper(constr) With {._errorLabel = _errorLabel}.FetchProcedureParams(numeproc)
        Catch objex1 As SqlException
            MessageHelper.ShowLabelMessage(objex1.ToString, _errorLabel)
            Return Nothing
        End Try
        ' Starts at row 1, and arriv is indexed by the same i. With three metadata rows, rows 1
        ' and 2 are bound from arriv(1) and arriv(2), so arriv(0) is never read and arriv needs at
        ' least three entries.
        For i As Integer = 1 To table1.Rows.Count - 1
            Dim t As String = CStr(table1.Rows(i)(15))
            p = New SqlParameter
            p.ParameterName = CStr(table1.Rows(i)(3))

            ' Maps the type name in column 15 to a SqlDbType. smalldatetime is sent as DateTime,
            ' and any name not listed, such as "nvarchar", falls to Case Else and is bound as
            ' Decimal.
            Select Case t
                Case "varchar"
                    p.SqlDbType = SqlDbType.VarChar
                Case "bigint"
                    p.SqlDbType = SqlDbType.BigInt
                Case "int"
                    p.SqlDbType = SqlDbType.Int
                Case "smalldatetime"
                    p.SqlDbType = SqlDbType.DateTime
                Case "numeric"
                    p.SqlDbType = SqlDbType.Decimal
                    p.Scale = CByte(table1.Rows(i)(13))
                    p.Precision = CByte(table1.Rows(i)(12))
                Case "char"
                    p.SqlDbType = SqlDbType.Char
                Case "tinyint"
                    p.SqlDbType = SqlDbType.TinyInt
                Case Else
                    p.SqlDbType = SqlDbType.Decimal
            End Select

            ' A size is set only when column 10 holds one, so types without a length keep the
            ' default size.
            If Not IsDBNull(table1.Rows(i)(10)) Then
                p.Size = CInt(table1.Rows(i)(10))
            End If
            ' Direction codes 1, 2 and 4 add the parameter as input, output or return value. A row
            ' with any other code builds a parameter that is never added to the command.
            Select Case CInt(table1.Rows(i)(5))
                Case 1
                    'INPUT
                    p.Direction = ParameterDirection.Input
                    cmd.Parameters.Add(p)
                    ' A DBNull input is assigned only when column 7 of the row is also null;
                    ' otherwise the parameter's Value stays unset.
                    If IsDBNull(arriv(i)) Then
                        If IsDBNull(table1.Rows(i)(7)) Then
                            p.Value = arriv(i)
                        End If
                    Else
                        p.Value = arriv(i)
                    End If
                Case 2
                    p.Direction = ParameterDirection.Output
                    cmd.Parameters.Add(p)
                    If Not IsDBNull(arriv(i)) Then
                    Else
                        If arriv(i).ToString <> "" Then
                            p.Value = arriv(i)
                        End If
                    End If
                Case 4
                    p.Direction = ParameterDirection.ReturnValue
                    cmd.Parameters.Add(p)
            End Select
        Next

        Try
            With adp
                .SelectCommand = cmd
                .Fill(DataSet1)
            End With
            ' Output values are read after Fill has consumed the results. They are appended in the
            ' order the parameters were added, and the step is skipped when arrov is Nothing.
            If arrov IsNot Nothing Then
                For Each po In adp.SelectCommand.Parameters
                    If po.Direction = ParameterDirection.Output Or po.Direction = ParameterDirection.InputOutput Then
                        arrov.Add(po.Value)
                    End If
                Next
            End If
            Return DataSet1
        Catch objex1 As SqlException
            MessageHelper.ShowLabelMessage(objex1.ToString, _errorLabel)
            Return Nothing
        Finally
            cmd = Nothing
            CloseConnection()
        End Try
    End Function

    ''' <summary>
    ''' Returns True once ExecuteNonQuery completes, discarding the row count. It returns False on
    ''' SqlException without writing to the label.
    ''' </summary>
    Public Function sqlexe(ByVal x As String) As Boolean
        cmd = New SqlCommand
        EnsureOpen()
        Try
            With cmd
                .Connection = con
                .CommandType = CommandType.Text
                .CommandText = x
                .ExecuteNonQuery()
            End With
            Return True
        Catch objex1 As SqlException
            Return False

        Finally
            cmd = Nothing
            CloseConnection()
        End Try
    End Function

    ''' <summary>
    ''' Returns the first column of the first row. ExecuteScalar gives Nothing when there are no
    ''' rows and DBNull.Value when that cell is null, and an SqlException also yields Nothing.
    ''' </summary>
    Public Function sqlval(ByVal x As String) As Object
        cmd = New SqlCommand
        Dim valoare As Object
        EnsureOpen()
        With cmd
            .Connection = con
            .CommandType = CommandType.Text
            .CommandText = x
        End With
        Try
            valoare = cmd.ExecuteScalar()
            Return valoare
        Catch objex1 As SqlException
            Return Nothing
        Finally
            cmd.Dispose()
            CloseConnection()
        End Try
    End Function

    ''' <summary>
    ''' Collects column 0 of every row. On SqlException it returns whatever was read before the
    ''' error.
    ''' </summary>
    Public Function sqllist(ByVal x As String) As ArrayList
        cmd = New SqlCommand
        Dim a As New ArrayList
        EnsureOpen()
        With cmd
            .Connection = con
            .CommandText = x
        End With
        Try
            r = cmd.ExecuteReader
            Do While r.Read()
                a.Add(r(0))
            Loop
            Return a
        Catch sqlex As SqlException
            Return a
        Finally
            If Not IsNothing(r) Then r.Close()
            CloseConnection()
        End Try
    End Function

    ''' <summary>
    ''' Reads only the first row and copies up to n of its columns.
    ''' </summary>
    Public Function QueryRowValues(ByVal x As String, ByVal n As Integer) As ArrayList
        cmd = New SqlCommand
        Dim ar As New ArrayList
        EnsureOpen()
        With cmd
            .Connection = con
            .CommandText = x
        End With
        Try
            r = cmd.ExecuteReader
            r.Read()
            ' Each read sits in its own Try, so indexes past the last column are dropped. For
            ' example, n = 5 on a three-column row gives three values, and a query with no rows
            ' gives an empty list.
            For i As Integer = 0 To n - 1
                Try
                    ar.Add(r(i))
                Catch sx As Exception
                End Try
            Next
            Return ar
        Catch sqlex As SqlException
            Return ar
        Finally
            If Not IsNothing(r) Then r.Close()
            CloseConnection()
        End Try
    End Function

    ''' <summary>
    ''' Returns a list of two parallel lists: column 0 of each row first, then column 1. Entry k of
    ''' each list comes from the same row.
    ''' </summary>
    Public Function sqllist_id_values(ByVal x As String) As ArrayList
        cmd = New SqlCommand
        Dim ar As New ArrayList
        Dim ar1 As ArrayList
        Dim ar2 As ArrayList
        ar1 = New ArrayList
        ar2 = New ArrayList

        EnsureOpen()
        With cmd
            .Connection = con
            .CommandText = x
        End With
        Try
            r = cmd.ExecuteReader
            Do While r.Read()
                ar2.Add(r(1))
                ar1.Add(r(0))
            Loop
            ar.Add(ar1)
            ar.Add(ar2)
            Return ar
        Catch sqlex As SqlException
            Return ar
        Finally
            If Not IsNothing(r) Then r.Close()
            ' Clearing the locals does not affect the result, because ar still holds references to
            ' both lists.
            ar2 = Nothing
            ar1 = Nothing
            CloseConnection()
        End Try
    End Function

    ''' <summary>
    ''' Same result as FetchProcedureParams, including Nothing on SqlException.
    ''' </summary>
    Public Function GetProcedureParameters(ByVal nume As String) As DataTable
        Return FetchProcedureParams(nume)
    End Function

    ''' <summary>
    ''' Binds every metadata row as an input parameter from arriv and fills a DataSet. It returns
    ''' Nothing on SqlException.
    ''' </summary>
    Public Function ExecuteProcedureWithInputs(ByVal arriv As ArrayList, ByVal numeproc As String) As DataSet
        Dim table1 As DataTable = New DataTable
        Try
            ' The metadata is fetched before the command is built and the connection opened,
            ' because FetchProcedureParams replaces cmd and closes the connection on this same
            ' instance.
            table1 = GetProcedureParameters(numeproc)
            cmd = New SqlCommand
            EnsureOpen()
            With cmd
                .CommandText = numeproc
                .Connection = con
                .CommandType = CommandType.StoredProcedure
                .CommandTimeout = 10000
            End With
            ' Starts at row 1 but reads arriv(i - 1), so row 1 takes arriv(0). arriv therefore
            ' lists the values in the order of the metadata rows, skipping row 0.
            For i As Integer = 1 To table1.Rows.Count - 1
                Dim t As String = CStr(table1.Rows(i)(15))
                p = New SqlParameter
                p.ParameterName = CStr(table1.Rows(i)(3))
                Select Case t
                    Case "varchar"
                        p.SqlDbType = SqlDbType.VarChar
                    Case "bigint"
                        p.SqlDbType = SqlDbType.BigInt
                    Case "int"
                        p.SqlDbType = SqlDbType.Int
                    Case "smalldatetime"
                        p.SqlDbType = SqlDbType.DateTime
                    Case "numeric"
                        p.SqlDbType = SqlDbType.Decimal

                        If Not IsDBNull(table1.Rows(i)(12)) Then
                            p.Precision = CByte(table1.Rows(i)(12))
                        End If
                        If Not IsDBNull(table1.Rows(i)(13)) Then
                            p.Scale = CByte(table1.Rows(i)(13))
                        End If
                    Case "char"
                        p.SqlDbType = SqlDbType.Char
                    Case "tinyint"
                        p.SqlDbType = SqlDbType.TinyInt
                    Case Else
                        p.SqlDbType = SqlDbType.Decimal
                End Select
                If Not IsDBNull(table1.Rows(i)(10)) Then
                    p.Size = CInt(table1.Rows(i)(10))
                End If
                ' Column 5 is not consulted here; every bound parameter is sent as input.
                p.Direction = ParameterDirection.Input
                cmd.Parameters.Add(p)
                p.Value = arriv(i - 1)
            Next
            Dim daset As DataSet
            daset = New DataSet
            Try
                With adp
                    .SelectCommand = cmd
                    .Fill(daset)
                End With
                Return daset
            Catch objex1 As SqlException
                daset = Nothing
                Return Nothing
            Finally
                cmd.Dispose()
                CloseConnection()
            End Try
        Catch objex1 As SqlException
            Return Nothing
        Finally
            ' The inner Finally has already closed it when the procedure ran.
            If con IsNot Nothing Then CloseConnection()
        End Try
    End Function

    ''' <summary>
    ''' Like pioset, but the metadata is fetched on this instance and the loop covers row 0 as well,
    ''' so arriv(i) lines up with every metadata row. arrov must not be Nothing here.
    ''' </summary>
    Public Function ExecuteProcedureWithOutputs(ByVal arriv As ArrayList, ByVal numeproc As String, ByRef arrov As ArrayList) As DataSet
        Dim table1 As DataTable = New DataTable
        Try
            table1 = GetProcedureParameters(numeproc)
        Catch objex1 As SqlException
        End Try
        cmd = New SqlCommand
        EnsureOpen()
        With cmd
            .CommandText = numeproc
            .Connection = con
            .CommandType = CommandType.StoredProcedure
            .CommandTimeout = 10000
        End With
        ' With three metadata rows, arriv needs entries 0, 1 and 2, one per row, including the
        ' first.
        For i As Integer = 0 To table1.Rows.Count - 1
            Dim t As String = CStr(table1.Rows(i)(15))
            p = New SqlParameter
            p.ParameterName = CStr(table1.Rows(i)(3))
            Select Case t
                Case "varchar"
                    p.SqlDbType = SqlDbType.VarChar
                Case "bigint"
                    p.SqlDbType = SqlDbType.BigInt
                Case "int"
                    p.SqlDbType = SqlDbType.Int
                Case "smalldatetime"
                    p.SqlDbType = SqlDbType.DateTime
                Case "numeric"
                    p.SqlDbType = SqlDbType.Decimal

                    If Not IsDBNull(table1.Rows(i)(12)) Then
                        p.Precision = CByte(table1.Rows(i)(12))
                    End If
                    If Not IsDBNull(table1.Rows(i)(13)) Then
                        p.Scale = CByte(table1.Rows(i)(13))
                    End If
                Case "char"
                    p.SqlDbType = SqlDbType.Char
                Case "tinyint"
                    p.SqlDbType = SqlDbType.TinyInt
                Case Else
                    p.SqlDbType = SqlDbType.Decimal
            End Select
            If Not IsDBNull(table1.Rows(i)(10)) Then
                p.Size = CInt(table1.Rows(i)(10))
            End If
            Select Case CInt(table1.Rows(i)(5))
                Case 1
                    'INPUT
                    p.Direction = ParameterDirection.Input
                    cmd.Parameters.Add(p)
                    If IsDBNull(arriv(i)) Then
                        If IsDBNull(table1.Rows(i)(7)) Then
                            p.Value = arriv(i)
                        End If
                    Else
                        p.Value = arriv(i)
                    End If
                Case 2
                    p.Direction = ParameterDirection.Output
                    cmd.Parameters.Add(p)
                    If Not IsDBNull(arriv(i)) Then
                    Else
                        If arriv(i).ToString <> "" Then
                            p.Value = arriv(i)
                        End If
                    End If
                Case 4
                    p.Direction = ParameterDirection.ReturnValue
                    cmd.Parameters.Add(p)
            End Select
        Next
        ' Fill is not inside a Try, so an SqlException from the procedure reaches the caller.
        Dim ds As New DataSet
        With adp
            .SelectCommand = cmd
            .Fill(ds)
        End With
        For Each po In adp.SelectCommand.Parameters
            If po.Direction = ParameterDirection.Output Or po.Direction = ParameterDirection.InputOutput Then
                arrov.Add(po.Value)
            End If
        Next

        cmd.Dispose()
        CloseConnection()
        table1 = Nothing
        Return ds
    End Function

End Class
