' Holds two parallel lists, ids and text values, filled by the constructor from a two-column
' query, and maps between them by position or by binary search. Lookups reuse the shared field i,
' and they give correct answers only when the searched list is sorted ascending.
Imports Microsoft.VisualBasic
Imports System
Imports System.Data.OleDb

Public Class lista
    ''' <summary>
    ''' Position n in a_index and in a_value belongs to the same query row.
    ''' </summary>
    Private a_index, a_value, tmp As ArrayList
    Private i As Long
    Private v As String
    Private tip As Boolean
    ''' <summary>
    ''' Only the ids are replaced, so the caller must keep them aligned with the existing values.
    ''' </summary>
    Public Function SetIndexes(ByVal x As ArrayList) As Boolean
        a_index = x
        Return True
    End Function

    ''' <summary>
    ''' Runs str on the configured connection: its first column gives the ids, kept as Long, and its
    ''' second the values, kept as text. x is kept as tip, which Count reads.
    ''' </summary>
    Sub New(ByVal str As String, ByVal x As Boolean)
        tip = x
        tmp = New SqlHelper(DbHelper.s_sql).sqllist_id_values(str)
        a_index = New ArrayList()
        a_value = New ArrayList()
        For i = 0 To tmp(0).Count - 1
            a_index.Add(CLng(tmp(0)(i)))
            v = tmp(1)(i).ToString()
            a_value.Add(v)
        Next
    End Sub
    Public Function GetValueById(ByVal x As Long) As String
        ' A miss gives a negative result, which becomes the empty string.
        i = a_index.BinarySearch(x)
        If i >= 0 Then
            Return CType(a_value(i), String)
        Else
            Return ""
        End If
    End Function
    Public Function idindex(ByVal x As Long) As String
        Return CType(a_index(x), String)
    End Function
    Public Function valindex(ByVal x As Long) As String
        Return CType(a_value(x), String)
    End Function
    Public Function GetIdByValue(ByVal x As String) As String
        ' A miss returns the text "-1".
        i = a_value.BinarySearch(x)
        If i >= 0 Then
            Return CType(a_index(i), String)
        Else
            Return CStr(-1)
        End If
    End Function
    Public Function valori() As ArrayList
        Return a_value
    End Function
    Public Function GetIds() As ArrayList
        Return a_index
    End Function
    Public Function Count() As Long
        ' When tip is False, one row is left out of the count, so 5 rows give 4.
        If tip = True Then
            Return a_index.Count()
        Else
            Return a_index.Count() - 1
        End If
    End Function
    ''' <summary>
    ''' Any later call that reads either list then throws.
    ''' </summary>
    Public Sub Release()
        a_index = Nothing
        a_value = Nothing
        Finalize()
    End Sub
End Class
