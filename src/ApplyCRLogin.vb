' Points every table of a Crystal report at one database and reads the object names behind those
' tables. ApplyInfo copies the four public login fields into a single ConnectionInfo, applies it
' to each table and rewrites each table's location. numeprocedura parses the same locations
' without changing anything. The fields must be set before ApplyInfo is called.
Imports CrystalDecisions.Shared
Imports CrystalDecisions.CrystalReports.Engine


Public Class ApplyCRLogin
    Public _dbName As String
    Public _serverName As String
    Public _userID As String
    Public _passWord As String

    Public Sub ApplyInfo(ByRef _oRpt As ReportDocument)

        Dim oTable As CrystalDecisions.CrystalReports.Engine.Table
        Dim _crTableLogonInfo As TableLogOnInfo
        Dim _crDatabase As Database
        Dim _crTables As Tables
        _crDatabase = _oRpt.Database
        _crTables = _crDatabase.Tables

        Dim _crConnectionInfo As ConnectionInfo
        _crConnectionInfo = New ConnectionInfo()
        _crConnectionInfo.DatabaseName = _dbName
        _crConnectionInfo.ServerName = _serverName
        _crConnectionInfo.UserID = _userID
        _crConnectionInfo.Password = _passWord
        Dim s1(), s2() As String
        Dim location As String
        For Each oTable In _crTables
            _crTableLogonInfo = oTable.LogOnInfo
            ' The same ConnectionInfo instance is assigned to every table's logon info.
            _crTableLogonInfo.ConnectionInfo = _crConnectionInfo
            oTable.ApplyLogOnInfo(_crTableLogonInfo)
            location = oTable.Location
            ' The text after the last "(" (the whole location when it has none) up to the next ";"
            ' is the object name, e.g. "Proc(name;1)" gives "name" and "name" gives "name".
            s1 = (location.Split("("))
            s2 = (s1(s1.Length - 1).Split(";"))
            ' A location such as "Proc(name;1)" becomes _dbName + ".dbo.name", so the report reads
            ' from _dbName whatever database it was designed against.
            oTable.Location = _dbName + ".dbo." + s2(0)
        Next
    End Sub

    Public Function numeprocedura(ByRef _oRpt As ReportDocument) As ArrayList
        Dim oTable As CrystalDecisions.CrystalReports.Engine.Table
        Dim _crDatabase As Database
        Dim _crTables As Tables
        _crDatabase = _oRpt.Database
        _crTables = _crDatabase.Tables

        Dim s1(), s2() As String
        Dim location As String
        Dim list As New ArrayList()

        For Each oTable In _crTables

            location = oTable.Location
            s1 = (location.Split("("))
            s2 = (s1(s1.Length - 1).Split(";"))

            list.Add(s2(0))
        Next
        ' Names are collected in table order. Nothing, not an empty list, is returned when the
        ' report has no tables.
        If list.Count > 0 Then
            Return list
        Else
            Return Nothing
        End If
    End Function

End Class
