Imports System.Data.SqlClient
Imports Microsoft.VisualBasic

Public Class ZoomCallBuilder
    Public Shared str As String

    ''' <summary>
    ''' Writes defaults into the caller's table for missing keys, then joins the values in a fixed
    ''' order into an exec statement. An empty table gives " exec GEN_ZoomSocietati
    ''' '%',0,'%','','%',1".
    ''' </summary>
    Public Shared Function GEN_ZoomSocietati(ByRef t As Hashtable) As String


        If Not t.ContainsKey("denumireuser") Then
            t.Add("denumireuser", "%")
        End If
        If Not t.ContainsKey("usetatafiu") Then
            t.Add("usetatafiu", 0)
        End If

        If Not t.ContainsKey("societatea") Then
            t.Add("societatea", "%")
        End If

        If Not t.ContainsKey("numecamp") Then
            t.Add("numecamp", "")
        End If
        If Not t.ContainsKey("valoarecamp") Then
            t.Add("valoarecamp", "%")
        End If

        If Not t.ContainsKey("leguser") Then
            t.Add("leguser", 1)
        End If
        Dim s As String = " exec GEN_ZoomSocietati " & QuoteSqlValue(t("denumireuser")) & _
        QuoteSqlValue(t("usetatafiu")) & _
         QuoteSqlValue(t("societatea")) & _
         QuoteSqlValue(t("numecamp")) & _
         QuoteSqlValue(t("valoarecamp")) & _
         QuoteStringValue(t("leguser"))
        ' Each call returns its own text; the shared field only keeps the last one built.
        str = s
        ' t is ByRef, so the caller's variable is Nothing after the call.
        t = Nothing
        Return s

    End Function

    ''' <summary>
    ''' Single-quotes strings, doubling any embedded quote, and adds a trailing comma to every
    ''' value. "it's" becomes 'it''s', and 0 becomes 0,.
    ''' </summary>
    Public Shared Function QuoteSqlValue(ByVal o As Object) As Object
        If TypeOf (o) Is String Then
            Return "'" & CStr(o).Replace("'", "''") & "',"
        Else
            Return o & ","
        End If
    End Function

    ''' <summary>
    ''' Quotes the same way as QuoteSqlValue but adds no comma, so it serves the last argument.
    ''' </summary>
    Public Shared Function QuoteStringValue(ByVal o As Object) As Object
        If TypeOf (o) Is String Then
            Return "'" & CStr(o).Replace("'", "''") & "'"
        Else
            Return o
        End If
    End Function


End Class
