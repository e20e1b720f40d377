' Maps string keys to string values in a Hashtable whose seeded keys start as "NULL"; later calls
' add, overwrite or read entries.
Imports Microsoft.VisualBasic
Imports System.Collections

Public Class LookupTable
    Public Table As New Hashtable
    Private j As Integer

    Sub New(ByVal a As ArrayList)
        If a.Count > 0 Then
            For j = 0 To a.Count - 1
                ' Skipping repeats avoids the exception Hashtable.Add throws on an existing key.
                If Not Table.ContainsKey(CStr(a(j))) Then
                    Table.Add(CStr(a(j)), "NULL")
                End If
            Next
        End If

    End Sub

    Public Function adauga(ByVal i As String, ByVal val As String) As Boolean
        ' Adds only when both key and value are new; the result is True either way.
        If Not Table.ContainsKey(i) And Not Table.ContainsValue(val) Then
            Table.Add(i, val)
        End If
        Return True
    End Function

    Public Function Update(ByVal i As String, ByVal val As String) As Boolean
        If Table.ContainsKey(i) Then
            Table.Item(i) = val
        End If
        Return True
    End Function

    Public Function valoare(ByVal i As String)

        Return Table.Item(i)
    End Function

    Sub clear()

        Table = Nothing
    End Sub

End Class
